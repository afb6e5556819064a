' Loads dependency assemblies that are embedded as manifest resources when the runtime cannot find
' them otherwise. EnsureInitialized hooks the AssemblyResolve event once and must run before any
' embedded dependency is first needed.
Imports System.IO, System.Reflection

Public Module CoreModule

    ''' <summary>
    ''' Stops the resolve handler from being registered more than once per process.
    ''' </summary>
    Private _initialized As Boolean

    Public Sub EnsureInitialized()
        If Not _initialized Then
            AddHandler AppDomain.CurrentDomain.AssemblyResolve, AddressOf AssemblyResolve
            _initialized = True
        End If
    End Sub

    Private Function AssemblyResolve(sender As Object, e As ResolveEventArgs) As Assembly
        Dim executingAssembly = Assembly.GetExecutingAssembly
        Dim resourceName = executingAssembly.GetName.Name & "." & New AssemblyName(e.Name).Name & ".dll"
        Using stream = executingAssembly.GetManifestResourceStream(resourceName)
            If stream IsNot Nothing Then
                Dim buffer = New Byte(CInt(stream.Length) - 1) {}
                stream.Read(buffer, 0, buffer.Length)
                Return Assembly.Load(buffer)
            End If
        End Using

        ' Returning Nothing lets the runtime carry on with its normal load failure.
        Return Nothing
    End Function

    Private Function ToBytes(instance As Stream) As Byte()
        ' Pre-sizes the buffer when the stream length is known.
        Dim capacity As Int32 = If(instance.CanSeek, Convert.ToInt32(instance.Length), 0)
        Using result = New MemoryStream(capacity)
            Dim readCount As Int32
            Dim buffer(4096) As Byte
            Do
                readCount = instance.Read(buffer, 0, buffer.Length)
                result.Write(buffer, 0, readCount)
            Loop While (readCount > 0)
            Return result.ToArray
        End Using
    End Function
End Module
