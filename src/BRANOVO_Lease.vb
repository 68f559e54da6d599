<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class BRANOVO_Lease
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dim at class level makes this field Private to the form and shared by every method of the
    ''' partial class. As a String it starts as Nothing rather than an empty string, so any method
    ''' that reads it before another has assigned it must allow for Nothing.
    ''' </summary>
    Dim S_Date As String

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    ''' <summary>
    ''' Cbo_RL exposes both a Text and a SelectedIndex. SelectedIndex is -1 whenever no list entry
    ''' is chosen, so code that reads the selection must handle that case.
    ''' </summary>
    Friend WithEvents Cbo_RL As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Tx49 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Tx48 As System.Windows.Forms.TextBox
    Friend WithEvents Tx47 As System.Windows.Forms.TextBox
    Friend WithEvents Tx46 As System.Windows.Forms.TextBox
    Friend WithEvents Tx45 As System.Windows.Forms.TextBox
    Friend WithEvents Tx44 As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Chk10 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk9 As System.Windows.Forms.CheckBox
    Friend WithEvents Tx43 As System.Windows.Forms.TextBox
    Friend WithEvents Tx42 As System.Windows.Forms.TextBox
    Friend WithEvents Tx41 As System.Windows.Forms.TextBox
    Friend WithEvents Tx40 As System.Windows.Forms.TextBox
    Friend WithEvents Tx39 As System.Windows.Forms.TextBox
    Friend WithEvents Tx38 As System.Windows.Forms.TextBox
    Friend WithEvents Cmd_Date As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Tx50 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Button2 through Button16 are declared out of numeric order, with Button4 before Button3 and
    ''' Button16 down to Button8. What each one does comes only from the handlers bound to its
    ''' events.
    ''' </summary>
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button

    ''' <summary>
    ''' Start-up: the program's folder holds the database files, and Get_Sys_Info runs the first-run
    ''' setup while the system file is missing.
    ''' </summary>
    Private Sub BRANOVO_Lease_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        App_Path = My.Application.Info.DirectoryPath
        Call Get_Sys_Info()
    End Sub

End Class
