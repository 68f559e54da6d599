Imports System.Collections.Concurrent
Imports System.IO
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helpers. The program's default form instances belong to the thread that made them, so
''' every test body runs on one UI thread. Modal dialogs and message boxes are answered from a
''' WinForms timer, as a user would answer them.
''' </summary>
Module Ui
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly Worker As Thread = StartWorker()

    Private Function StartWorker() As Thread
        Dim T As New Thread(Sub()
                                For Each Job As Action In Work.GetConsumingEnumerable()
                                    Job()
                                Next
                            End Sub)
        T.IsBackground = True
        T.SetApartmentState(ApartmentState.STA)
        T.Start()
        Return T
    End Function

    ''' <summary>Runs a test body on the UI thread and rethrows what it threw.</summary>
    Sub Run(ByVal body As Action)
        Dim Failure As ExceptionDispatchInfo = Nothing
        Dim Done As New ManualResetEventSlim()
        Work.Add(Sub()
                     Try
                         body()
                     Catch ex As Exception
                         Failure = ExceptionDispatchInfo.Capture(ex)
                     Finally
                         Done.Set()
                     End Try
                 End Sub)
        Done.Wait()
        If Failure IsNot Nothing Then Failure.Throw()
    End Sub

    ''' <summary>
    ''' Once a visible form titled title is open, runs act on it. Returns at once; the answer comes
    ''' while the caller's dialog runs.
    ''' </summary>
    Sub Answer(ByVal title As String, ByVal act As Action(Of Form), Optional ByVal messageBox As Boolean = False)
        Dim Tick As New System.Windows.Forms.Timer()
        Tick.Interval = 50
        AddHandler Tick.Tick, Sub()
                                  Dim Found As Form = Nothing
                                  For Each F As Form In Application.OpenForms
                                      If F.Visible AndAlso F.Text = title AndAlso (F.GetType().Name = "MessageBoxForm") = messageBox Then Found = F
                                  Next
                                  If Found Is Nothing Then Exit Sub
                                  Tick.Stop()
                                  Tick.Dispose()
                                  act(Found)
                              End Sub
        Tick.Start()
    End Sub

    ''' <summary>Answers the next message box with that caption by its button; returns its text.</summary>
    Function AnswerMessage(ByVal caption As String, Optional ByVal button As String = "OK") As Func(Of String)
        Dim Text As String = Nothing
        Answer(caption, Sub(Box)
                            Text = CStr(Box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Box))
                            Click(Box, button)
                        End Sub, True)
        Return Function() Text
    End Function

    ''' <summary>Clicks the button of form whose caption, without its &amp; key mark, is text.</summary>
    Sub Click(ByVal form As Control, ByVal text As String)
        For Each C As Control In form.Controls
            If TypeOf C Is Button AndAlso C.Text.Replace("&", "") = text Then
                CType(C, Button).PerformClick()
                Exit Sub
            End If
            If C.HasChildren Then Click(C, text)
        Next
    End Sub

    ''' <summary>
    ''' The main window, shown as the program shows it, in a new program folder of the test's own.
    ''' Its first start in the test folder is the first run: the setup is cancelled.
    ''' </summary>
    Function Lease() As BRANOVO_Lease
        Dim F As BRANOVO_Lease = Global.BRANOVO.My.MyProject.Forms.BRANOVO_Lease
        If Not F.Visible Then
            Answer(" Initial Setup ...", Sub(S) Click(S, "Cancel"))
            F.Show()
        End If
        NewAppPath()
        File.Copy(Path.Combine(App_Path, "WICARHTNTINFO.M03"), Path.Combine(App_Path, "WICARHTNTINFO.MDB"))
        Sql("PROJECTINFO.MDB", "Insert Into Proj (ID, P_Nm, P_CSZ, Landlord) Values (3, 'Test Court', 'Town, ST 00000', 'Test Court LLC')")
        Proj_ID = 3
        Clr_Tnt_Var()
        Fill__Main_Screen()
        Return F
    End Function

    ''' <summary>Types text into box as a user does, then moves on to the next box, which validates it.</summary>
    Sub Type(ByVal box As TextBox, ByVal text As String, ByVal nextBox As Control)
        box.Focus()
        box.Text = text
        nextBox.Focus()
    End Sub

    ''' <summary>The control of form named name, at any depth.</summary>
    Function Box(ByVal form As Control, ByVal name As String) As Control
        Return form.Controls.Find(name, True)(0)
    End Function

    ''' <summary>A valid lease in the program's variables: unit, head of household and the six dates.</summary>
    Sub FillLease()
        Clr_Tnt_Var()
        Unit_No = "12"
        Unit_Add = "12 Oak Lane"
        Tnt1 = "Ann Smith"
        Tnt1_BD = "01021980"
        Tnt1_RHead = "Head"
        Entr_Dt = "12012026"
        REff_Dt = "01012027"
        REnd_Dt = "12312027"
        AEff_Dt = "01012027"
        AEnd_Dt = "12312027"
        MI_Dt = "01012020"
    End Sub

    ''' <summary>A new program folder holding copies of the built database templates.</summary>
    Function NewAppPath() As String
        Dim Dir As String = Path.Combine(Path.GetTempPath(), "branovo-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Dir)
        For Each Name As String In New String() {"PROJECTINFO.MDB", "WICARHSYS.M03", "WICARHTNTINFO.M03", "Lse_Data.M03"}
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Name), Path.Combine(Dir, Name))
        Next
        App_Path = Dir
        ' The master file beside the build may have had projects added by hand.
        Sql("PROJECTINFO.MDB", "Delete From Proj")
        Return Dir
    End Function

    ''' <summary>Runs SQL on a database file of the test's folder; returns the first column of each row.</summary>
    Function Sql(ByVal file As String, ByVal text As String) As List(Of String)
        Dim Rows As New List(Of String)
        Using Conn As New SqliteConnection("Data Source=" & Path.Combine(App_Path, file))
            Conn.Open()
            Using Cmd As New SqliteCommand(text, Conn)
                Using Rdr As SqliteDataReader = Cmd.ExecuteReader()
                    While Rdr.Read()
                        Rows.Add(Convert.ToString(Rdr.GetValue(0)))
                    End While
                End Using
            End Using
        End Using
        Return Rows
    End Function
End Module
