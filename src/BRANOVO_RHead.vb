''' <summary>
''' Relationship picker for household slot Frm (1 to 10). OK stores the pick in that slot's
''' TntN_RHead and relation box on the lease screen and sets Cncl = 0; Cancel sets Cncl = 1. The
''' callers read Cncl after ShowDialog.
''' </summary>
Public Class BRANOVO_RHead

    Private Sub BRANOVO_RHead_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ListBox1.Items.Clear()
        ListBox1.Items.Add("Head")
        ListBox1.Items.Add("(Co)Head")
        ListBox1.Items.Add("Dependent")
    End Sub

    Private Sub Cmd_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_OK.Click
        If ListBox1.SelectedItems.Count = 0 Then
            MsgBox("Relationship has not been selected!", MsgBoxStyle.Information, " Relationship ...")
            Exit Sub
        End If
        Dim Pick As String = ListBox1.Text
        Select Case Frm
            Case 1 : Tnt1_RHead = Pick : BRANOVO_Lease.Tx5.Text = Pick
            Case 2 : Tnt2_RHead = Pick : BRANOVO_Lease.Tx8.Text = Pick
            Case 3 : Tnt3_RHead = Pick : BRANOVO_Lease.Tx11.Text = Pick
            Case 4 : Tnt4_RHead = Pick : BRANOVO_Lease.Tx14.Text = Pick
            Case 5 : Tnt5_RHead = Pick : BRANOVO_Lease.Tx17.Text = Pick
            Case 6 : Tnt6_RHead = Pick : BRANOVO_Lease.Tx20.Text = Pick
            Case 7 : Tnt7_RHead = Pick : BRANOVO_Lease.Tx23.Text = Pick
            Case 8 : Tnt8_RHead = Pick : BRANOVO_Lease.Tx26.Text = Pick
            Case 9 : Tnt9_RHead = Pick : BRANOVO_Lease.Tx40.Text = Pick
            Case 10 : Tnt10_RHead = Pick : BRANOVO_Lease.Tx43.Text = Pick
        End Select
        Cncl = 0
        Me.Close()
    End Sub

    Private Sub Cmd_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Cancel.Click
        Cncl = 1
        Me.Close()
    End Sub
End Class
