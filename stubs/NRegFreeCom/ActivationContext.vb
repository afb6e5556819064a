' Stand-in for the NRegFreeCom library's ActivationContext (registration-free COM through a
' side-by-side manifest), which no package registry serves. There is no COM here: the manifest's
' <file name="..."><comClass clsid="{...}"/></file> entry names the assembly beside the manifest,
' and the .NET class in it that carries that Guid is created.
Imports System.IO
Imports System.Reflection
Imports System.Xml.Linq

Public NotInheritable Class ActivationContext

    Private Sub New()
    End Sub

    Public Shared Function CreateInstanceWithManifest(ByVal clsid As Guid, ByVal manifestPath As String) As Object
        If Not File.Exists(manifestPath) Then Throw New FileNotFoundException("Manifest not found.", manifestPath)
        Dim sDir As String = Path.GetDirectoryName(Path.GetFullPath(manifestPath))
        For Each FileElement As XElement In XDocument.Load(manifestPath).Descendants().Where(Function(e) e.Name.LocalName = "file")
            Dim Listed As Boolean = FileElement.Elements().Any(Function(c) c.Name.LocalName = "comClass" AndAlso
                New Guid(CStr(c.Attribute("clsid"))) = clsid)
            If Not Listed Then Continue For
            Dim Asm As Assembly = Assembly.LoadFrom(Path.Combine(sDir, CStr(FileElement.Attribute("name"))))
            For Each T As Type In Asm.GetTypes()
                If T.IsClass AndAlso Not T.IsAbstract AndAlso T.GUID = clsid AndAlso
                    T.GetCustomAttributes(GetType(Runtime.InteropServices.GuidAttribute), False).Length > 0 Then
                    Return Activator.CreateInstance(T)
                End If
            Next
        Next
        Throw New Runtime.InteropServices.COMException("Class not registered in manifest " & manifestPath, &H80040154)
    End Function

End Class
