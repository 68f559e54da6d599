' These tests drive the main window's Print button and answer the Print Options dialog, report
' viewer, print dialog and message boxes through Ui's timer-based Answer helpers. Each helper is
' registered before the click that opens its modal form. Every body runs on the single UI thread
' through Ui.Run. PrintableLease prepares a fresh program folder holding a lease whose execution
' year is P_Ver2. Values captured inside the handlers, such as viewer text, Rpt_MDB paths, message
' texts and Enabled flags, are asserted only after PerformClick returns and the dialogs have
' closed.
Imports System.IO

''' <summary>
''' Viewing and printing the lease documents from the main window's Print Options dialog.
''' </summary>
Public Class PrintTests

    ''' <summary>A saved lease whose execution year this release prints, with the report files beside it.</summary>
    Private Function PrintableLease() As BRANOVO_Lease
        ' Lease creates a new program folder and sets App_Path, so the report files from the build
        ' folder must be copied after this call.
        Dim F As BRANOVO_Lease = Lease()
        For Each Report As String In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "*.RPT")
            File.Copy(Report, Path.Combine(App_Path, Path.GetFileName(Report)))
        Next
        Load_Project()
        ' FillLease clears the tenant variables and sets a 2027 execution date, which the next
        ' assignment replaces.
        FillLease()
        ' The date is MMDDYYYY like FillLease's dates, so this is January 1 of the P_Ver2 year,
        ' one of the two years the dialog accepts.
        REff_Dt = "0101" & P_Ver2
        Fill__Main_Screen()
        Return F
    End Function

    ''' <summary>
    ''' Box indexes the result of Controls.Find, so a name not on the dialog throws instead of being
    ''' skipped.
    ''' </summary>
    Private Sub Check(ByVal dialog As Form, ByVal ParamArray boxes() As String)
        For Each Name As String In boxes
            CType(Box(dialog, Name), CheckBox).Checked = True
        Next
    End Sub

    <Fact>
    Sub ViewingShowsTheLeaseFromItsReportRowAndCancelRemovesTheCopy()
        Ui.Run(Sub()
                   Dim F As BRANOVO_Lease = PrintableLease()
                   Dim Shown As String = ""
                   Dim Copy As String = ""
                   Answer(" Print Options ...", Sub(D)
                                                    Check(D, "Chk_RRHA", "Chk_A", "Chk_C")
                                                    ' Checking Monitor after Printer leaves Monitor
                                                    ' selected, and unchecking A and C leaves only RRHA,
                                                    ' because monitor display allows a single report.
                                                    CType(Box(D, "Sel_Printer"), RadioButton).Checked = True
                                                    CType(Box(D, "Sel_Monitor"), RadioButton).Checked = True
                                                    CType(Box(D, "Chk_A"), CheckBox).Checked = False
                                                    CType(Box(D, "Chk_C"), CheckBox).Checked = False
                                                    ' This is registered before the Print click because
                                                    ' the viewer is modal, so it must be read and closed
                                                    ' while Click is still running.
                                                    Answer(" Report Viewer ...", Sub(V)
                                                                                     Shown = Box(V, "CRViewer1").Text
                                                                                     V.Close()
                                                                                 End Sub)
                                                    Click(D, "Print")
                                                    ' Read after the viewer has closed, this names the
                                                    ' copy made for this print; the Cancel click should
                                                    ' delete it, which the final assertion checks.
                                                    Copy = Rpt_MDB
                                                    Click(D, "Cancel")
                                               End Sub)
                   F.Cmd_Print.PerformClick()
                   Assert.StartsWith("Residential Lease", Shown)
                   ' Carriage returns are stripped so that each expected line must end in a bare
                   ' line feed; "Exhibits: " followed by the line end asserts an empty exhibit
                   ' list.
                   For Each Line As String In {"Project: Test Court", "U_No: 12", "Head: Ann Smith", "R_Lease_Eff: 0101" & P_Ver2, "Exhibits: "}
                       Assert.Contains(Line & vbLf, Shown.Replace(vbCr, ""))
                   Next
                   Assert.False(File.Exists(Copy))
               End Sub)
    End Sub

    ''' <summary>
    ''' Needs a CUPS printer named PDF (cups-pdf), set as the default, which writes each job to ~/PDF.
    ''' </summary>
    <Fact>
    Sub PrintingSendsEachCheckedDocumentToThePrinter()
        Ui.Run(Sub()
                   Dim F As BRANOVO_Lease = PrintableLease()
                   Dim Output As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
                   Directory.CreateDirectory(Output)
                   ' Files already in the output folder are recorded so that only jobs from this
                   ' test are counted.
                   Dim Before As New List(Of String)(Directory.GetFiles(Output))
                   Answer(" Print Options ...", Sub(D)
                                                    Check(D, "Chk_RRHA", "Chk_J")
                                                    CType(Box(D, "Sel_Printer"), RadioButton).Checked = True
                                                    ' The system print dialog opens on the Print click
                                                    ' and is confirmed with OK.
                                                    Answer("Print", Sub(P) Click(P, "OK"))
                                                    Click(D, "Print")
                                                    Click(D, "Cancel")
                                                End Sub)
                   F.Cmd_Print.PerformClick()
                   Dim Printed As New List(Of String)
                   ' Polls up to 60 times at 500 ms, about 30 seconds, for both print jobs; if it
                   ' times out, the count assertion reports the shortfall.
                   For Wait As Integer = 1 To 60
                       Printed = Directory.GetFiles(Output).Where(Function(P) Not Before.Contains(P)).ToList()
                       If Printed.Count >= 2 Then Exit For
                       Threading.Thread.Sleep(500)
                   Next
                   Dim Texts As List(Of String) = Printed.Select(Function(P) PdfText(P)).ToList()
                   Assert.Equal(2, Texts.Count)
                   ' Each checked document is a separate job: one PDF holds the RRHA lease, the
                   ' other holds Exhibit J.
                   Assert.Single(Texts, Function(T) T.StartsWith("Residential Lease") AndAlso T.Contains("Head: Ann Smith"))
                   Assert.Single(Texts, Function(T) T.StartsWith("Exhibit J - Non-Smoking Lease Addendum") AndAlso T.Contains("Exhibits: J"))
               End Sub)
    End Sub

    Private Function PdfText(ByVal pdf As String) As String
        ' The printer may still be writing the file.
        Threading.Thread.Sleep(1000)
        ' The path is quoted so spaces survive, and "-" sends the text to standard output, which
        ' is read to the end before waiting so the process cannot stall on a full pipe.
        Dim Run As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim Text As String = Run.StandardOutput.ReadToEnd()
        Run.WaitForExit()
        Return Text.Trim()
    End Function

    <Fact>
    Sub TheDialogChecksYearsOneReportToTheScreenAndTheTwoGroups()
        Ui.Run(Sub()
                   Dim F As BRANOVO_Lease = PrintableLease()
                   ' Dates in 2001 fall outside both accepted years, so the first two Print clicks
                   ' are refused with validation messages.
                   REff_Dt = "01012001"
                   Entr_Dt = "01012001"
                   Dim Told As New List(Of Func(Of String))
                   Dim Enabled As New List(Of Boolean)
                   Dim Copies As New List(Of String)
                   Answer(" Print Options ...", Sub(D)
                                                    Dim Renew As CheckBox = CType(Box(D, "Chk_Renew"), CheckBox)
                                                    Check(D, "Chk_RRHA")
                                                    ' AnswerMessage returns a function whose text is
                                                    ' filled only when the box appears, so it is called
                                                    ' after the dialog closes.
                                                    Told.Add(AnswerMessage(" Entry Validation ... "))
                                                    Click(D, "Print")
                                                    Check(D, "Chk_B")
                                                    ' The recorded flags expect False, False, True,
                                                    ' False: Renew stays disabled while RRHA or B is
                                                    ' checked, and checking Renew disables Chk_A.
                                                    Enabled.Add(Renew.Enabled)
                                                    CType(Box(D, "Chk_RRHA"), CheckBox).Checked = False
                                                    Enabled.Add(Renew.Enabled)
                                                    CType(Box(D, "Chk_B"), CheckBox).Checked = False
                                                    Enabled.Add(Renew.Enabled)
                                                    Check(D, "Chk_Renew")
                                                    Enabled.Add(CType(Box(D, "Chk_A"), CheckBox).Enabled)
                                                    Told.Add(AnswerMessage(" Entry Validation ... "))
                                                    Click(D, "Print")
                                                    ' Moving the entry year to P_Ver1 passes validation,
                                                    ' so Renew plus G2 is refused only because it is two
                                                    ' reports for the monitor.
                                                    Entr_Dt = "0101" & P_Ver1
                                                    Check(D, "Chk_G2")
                                                    Told.Add(AnswerMessage("Report Selection ..."))
                                                    Click(D, "Print")
                                                    ' Printed twice, the second copy replaces the first.
                                                    CType(Box(D, "Chk_G2"), CheckBox).Checked = False
                                                    For I As Integer = 1 To 2
                                                        Answer(" Report Viewer ...", Sub(V) V.Close())
                                                        Click(D, "Print")
                                                        Copies.Add(Rpt_MDB)
                                                        ' A pause of over a second between the two prints
                                                        ' lets them produce different copy names, which the
                                                        ' NotEqual assertion checks.
                                                        If I = 1 Then Threading.Thread.Sleep(1100)
                                                    Next
                                                    Click(D, "Cancel")
                                                End Sub)
                   F.Cmd_Print.PerformClick()
                   Assert.Equal("Execution Date ( Year ) must be " & P_Ver1 & " or " & P_Ver2 & " !", Told(0)())
                   Assert.Equal({False, False, True, False}, Enabled)
                   Assert.Equal("Date Entered ( Year ) must be " & P_Ver1 & " or " & P_Ver2 & " !", Told(1)())
                   Assert.Equal("Only one Report can be selected for monitor display", Told(2)())
                   Assert.NotEqual(Copies(0), Copies(1))
                   Assert.False(File.Exists(Copies(0)))
                   Assert.False(File.Exists(Copies(1)))
               End Sub)
    End Sub
End Class
