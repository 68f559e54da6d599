Partial Class BRANOVO_Lease
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents Cmd_Tnt10 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Tnt9 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Tnt8 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Tnt7 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Tnt6 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Tnt5 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Tnt4 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Tnt3 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Tnt2 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Tnt1 As System.Windows.Forms.Button
    Friend WithEvents QuickSupportModuleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
