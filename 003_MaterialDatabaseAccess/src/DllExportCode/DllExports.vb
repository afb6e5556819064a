' Provides flat entry points that hand out IDispatch pointers to new MaterialPropertyDatabase
' objects and release them. The caller creates a database with DllCreateDatabase or
' DllCreateObject and later passes the pointer to ReleaseDatabase.
Imports System.Runtime.InteropServices
Imports MaterialDatabaseAccess.COMExtension

Namespace DllExportCode
Public NotInheritable Class DllExports

    Public Shared Function DllCreateDatabase() As IntPtr
        Try
            DllCreateDatabase = Marshal.GetIDispatchForObject(New MaterialPropertyDatabase)
        Catch ex As COMException
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Releases the units-of-measure access first, then drops one reference. It returns the
    ''' remaining count, or -3201 if any step throws.
    ''' </summary>
    Public Shared Function ReleaseDatabase(ByRef IDispatch As IntPtr) As Integer
        Dim lRefCnt As Integer = -3200
        Try
            UnitsOfMeasure.UOMAccess.Release()
            lRefCnt = Marshal.Release(IDispatch)
            ReleaseDatabase = lRefCnt
        Catch ex As Exception
            ReleaseDatabase = -3201
        End Try
    End Function

    ''' <summary>
    ''' The name is trimmed and compared case-insensitively. Only one name is accepted. Any
    ''' COMException becomes its error code, and other exceptions propagate.
    ''' </summary>
    Public Shared Function DllCreateObject(ByVal lpszObjectName As String, ByRef lpDispatch As IntPtr) As Integer
        Try
            Dim sTemp As String = "0x80040111"
            Dim iHex As Integer
            iHex = Convert.ToInt32(sTemp, 16)
            ' Cleared first so every failure path leaves the caller holding zero.
            lpDispatch = 0

            If IsNothing(lpszObjectName) OrElse lpszObjectName.Trim = "" Then
                Return iHex 'CLASS_E_CLASSNOTAVAILABLE
            ElseIf lpszObjectName.ToLower.Trim = "materialdatabaseaccess.propertydatabase" Then
                lpDispatch = Marshal.GetIDispatchForObject(New MaterialPropertyDatabase)
            Else
                lpDispatch = 0
                Return iHex 'CLASS_E_CLASSNOTAVAILABLE
            End If
            DllCreateObject = 0 'S_OK
        Catch ex As COMException
            DllCreateObject = ex.ErrorCode
        End Try
    End Function
End Class
End Namespace
