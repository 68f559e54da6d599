' Stand-in for the Crystal Reports engine and viewer, which no registry serves. It has only the
' members BRANOVO calls. A report file here is plain text in this stand-in's own format: a line
' "Title=..." names the document and each "Table=..." line a table it shows. The rows of those
' tables are read from the SQLite database that ApplyLogOnInfo points at and laid out as text, which
' the viewer shows and PrintToPrinter prints.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.IO
Imports System.Text
Imports Mono.Data.Sqlite

Namespace CrystalDecisions.Shared

    Public Class ConnectionInfo
        Public Property DatabaseName As String = ""
        Public Property UserID As String = ""
        Public Property Password As String = ""
    End Class

    Public Class TableLogOnInfo
        Public Property ConnectionInfo As New ConnectionInfo()
    End Class

    Public Class TableLogOnInfos
        Inherits List(Of TableLogOnInfo)
    End Class

End Namespace

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Public ReadOnly Property Database As New Database()
        Public ReadOnly Property PrintOptions As New PrintOptions()
        Public Property Title As String = ""

        Public Sub Load(ByVal filename As String)
            Close()
            For Each Line As String In File.ReadAllLines(filename.Replace("\", Path.DirectorySeparatorChar))
                If Line.StartsWith("Title=") Then Title = Line.Substring(6).Trim()
                If Line.StartsWith("Table=") Then Database.Tables.Add(New Table(Line.Substring(6).Trim()))
            Next
        End Sub

        Public Sub Close()
            Title = ""
            Database.Tables.Clear()
        End Sub

        ''' <summary>
        ''' The report as text: the title, then every row of each table, one "column: value" line
        ''' a field.
        ''' </summary>
        Public Function ToText() As String
            Dim Text As New StringBuilder()
            Text.AppendLine(Title)
            Text.AppendLine(New String("="c, Title.Length))
            For Each Tbl As Table In Database.Tables
                Dim DbFile As String = Tbl.DatabaseName.Replace("\", Path.DirectorySeparatorChar)
                If Not File.Exists(DbFile) Then Throw New FileNotFoundException("Could not find file '" & DbFile & "'.", DbFile)
                Using Conn As New SqliteConnection("Data Source=" & DbFile)
                    Conn.Open()
                    Using Cmd As New SqliteCommand("Select * From [" & Tbl.Name & "]", Conn)
                        Using Rdr As SqliteDataReader = Cmd.ExecuteReader()
                            While Rdr.Read()
                                Text.AppendLine()
                                For I As Integer = 0 To Rdr.FieldCount - 1
                                    Text.AppendLine(Rdr.GetName(I) & ": " & Convert.ToString(Rdr.GetValue(I)))
                                Next
                            End While
                        End Using
                    End Using
                End Using
            Next
            Return Text.ToString()
        End Function

        ''' <summary>
        ''' Prints the text on PrintOptions.PrinterName. Pages startPageN to endPageN are printed;
        ''' 0 for either means from the first or to the last page.
        ''' </summary>
        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            Dim Lines() As String = ToText().Replace(vbCr, "").Split(CChar(vbLf))
            Dim Page As Integer = Math.Max(startPageN, 1)
            Dim LastPage As Integer = If(endPageN < 1, Integer.MaxValue, endPageN)
            Dim TextFont As New Font(FontFamily.GenericMonospace, 10)
            Using Doc As New PrintDocument()
                Doc.DocumentName = Title
                Doc.PrinterSettings.PrinterName = PrintOptions.PrinterName
                Doc.PrinterSettings.Copies = CShort(nCopies)
                Doc.PrinterSettings.Collate = collated
                AddHandler Doc.PrintPage,
                    Sub(sender As Object, e As PrintPageEventArgs)
                        Dim LineHeight As Single = TextFont.GetHeight(e.Graphics)
                        Dim PerPage As Integer = Math.Max(1, CInt(Math.Floor(e.MarginBounds.Height / LineHeight)))
                        Dim First As Integer = (Page - 1) * PerPage
                        For I As Integer = 0 To Math.Min(PerPage, Lines.Length - First) - 1
                            e.Graphics.DrawString(Lines(First + I), TextFont, Brushes.Black, e.MarginBounds.Left, e.MarginBounds.Top + I * LineHeight)
                        Next
                        Page += 1
                        e.HasMorePages = Page <= LastPage AndAlso (Page - 1) * PerPage < Lines.Length
                    End Sub
                Doc.Print()
            End Using
        End Sub
    End Class

    Public Class Database
        Public ReadOnly Property Tables As New Tables()
    End Class

    Public Class Tables
        Inherits List(Of Table)
    End Class

    Public Class Table
        Public ReadOnly Property Name As String
        Public ReadOnly Property LogOnInfo As New CrystalDecisions.Shared.TableLogOnInfo()
        Friend DatabaseName As String = ""

        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public Sub ApplyLogOnInfo(ByVal logonInfo As CrystalDecisions.Shared.TableLogOnInfo)
            DatabaseName = logonInfo.ConnectionInfo.DatabaseName
        End Sub
    End Class

    Public Class PrintOptions
        Public Property PrinterName As String = ""
    End Class

End Namespace

Namespace CrystalDecisions.Windows.Forms

    ''' <summary>
    ''' Shows the report source's text, read-only, when Refresh is called.
    ''' </summary>
    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.TextBox

        Public Property ReportSource As Object

        Public Sub New()
            Multiline = True
            [ReadOnly] = True
            ScrollBars = System.Windows.Forms.ScrollBars.Both
            Font = New Font(FontFamily.GenericMonospace, 10)
        End Sub

        Public Overrides Sub Refresh()
            If ReportSource IsNot Nothing Then Text = CType(ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument).ToText()
            MyBase.Refresh()
        End Sub
    End Class

End Namespace
