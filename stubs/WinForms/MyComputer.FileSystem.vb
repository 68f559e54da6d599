' Stand-in for My.Computer.FileSystem.DeleteFile, which Mono's Visual Basic runtime fails with
' DirectoryNotFoundException for the program's App_Path & "\" & name paths. Only that member is
' here; it deletes the file. Compiled into BRANOVO.
Namespace My

    Partial Friend Class MyComputer

        Public Shadows ReadOnly Property FileSystem As New FileSystemStandIn()

        Friend Class FileSystemStandIn
            Public Sub DeleteFile(ByVal file As String, ByVal showUI As Microsoft.VisualBasic.FileIO.UIOption, ByVal recycle As Microsoft.VisualBasic.FileIO.RecycleOption)
                System.IO.File.Delete(file.Replace("\", System.IO.Path.DirectorySeparatorChar))
            End Sub
        End Class
    End Class
End Namespace
