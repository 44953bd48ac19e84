' Stand-in for a running PowerPoint and its automation types: GetObject in the global namespace, so the
' program's unchanged GetObject(, "PowerPoint.Application") reaches the stand-in while POWERPOINT_STANDIN
' names an existing presentation file. Every other call goes on to Visual Basic's own GetObject.
Public Module PowerPointStandInGetObject

    Public Function GetObject(Optional ByVal PathName As String = Nothing, Optional ByVal [Class] As String = Nothing) As Object
        Dim sFile = Environment.GetEnvironmentVariable("POWERPOINT_STANDIN")
        If String.IsNullOrEmpty(PathName) AndAlso [Class] = "PowerPoint.Application" AndAlso
           Not String.IsNullOrEmpty(sFile) AndAlso IO.File.Exists(sFile) Then
            Return New Microsoft.Office.Interop.PowerPoint.Application()
        End If
        Return Microsoft.VisualBasic.Interaction.GetObject(PathName, [Class])
    End Function

End Module
