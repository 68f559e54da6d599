''' <summary>
''' First-run setup, shown by Get_Sys_Info while WICARHSYS.MDB is missing. OK makes WICARHSYS.MDB
''' from the WICARHSYS.M03 template, as Get_Sys_Info does for the tenant file, and stores LAN and
''' whether the user is an FHA software user through Save_SYS_File. When the save fails (Cncl = 1)
''' the new file is removed and the dialog stays open. Cancel closes without setup, so the next
''' start asks again.
''' </summary>
Public Class BRANOVO_Setup

    Private Sub Cmd_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_OK.Click
        LAN = Tx1.Text
        If Chk_FHA.Checked Then
            R_FHA = 1
        Else
            R_FHA = 0
        End If
        System.IO.File.Copy(App_Path & "\" & "WICARHSYS.M03", App_Path & "\" & "WICARHSYS.MDB")
        Call Save_SYS_File()
        If Cncl = 1 Then
            System.IO.File.Delete(App_Path & "\" & "WICARHSYS.MDB")
        Else
            Me.Close()
        End If
    End Sub

    Private Sub Cmd_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Cancel.Click
        Me.Close()
    End Sub
End Class
