' Stand-in for the Crystal Reports runtime (a report renderer), which cannot be had here. A .RPT
' file is a plain-text placeholder that names the report's tables, one a line. The viewer shows,
' for each table, the rows of the database named by the table's logon ConnectionInfo.DatabaseName,
' field by field, read through Mono.Data.Sqlite; PrintToPrinter prints the same text through
' System.Drawing.Printing. Only the members the program calls are here.
Imports System.Drawing.Printing
Imports Mono.Data.Sqlite

Namespace Global.CrystalDecisions.Shared

    Public Class ConnectionInfo
        Public Property DatabaseName As String
        Public Property UserID As String
        Public Property Password As String
    End Class

    Public Class TableLogOnInfo
        Public Property ConnectionInfo As New ConnectionInfo
    End Class

    Public Class TableLogOnInfos
    End Class

End Namespace

Namespace Global.CrystalDecisions.CrystalReports.Engine

    Public Class Table

        Friend ReadOnly Name As String
        ''' <summary>The database file applied by the last ApplyLogOnInfo.</summary>
        Friend Database_File As String = ""

        Friend Sub New(ByVal Name As String)
            Me.Name = Name
        End Sub

        Public ReadOnly Property LogOnInfo As New CrystalDecisions.Shared.TableLogOnInfo

        Public Sub ApplyLogOnInfo(ByVal logonInfo As CrystalDecisions.Shared.TableLogOnInfo)
            Database_File = logonInfo.ConnectionInfo.DatabaseName
        End Sub

        ''' <summary>Every row of the table, one "field: value" line a field.</summary>
        Friend Function Rows_Text() As String
            Dim Out As New System.Text.StringBuilder
            Dim Path As String = Database_File.Replace("\"c, "/"c)
            Out.AppendLine("[" & Name & "]  " & Path)
            If Not System.IO.File.Exists(Path) Then Return Out.AppendLine("  database not found").ToString
            Using Conn As New SqliteConnection("Data Source=" & Path & ";Version=3")
                Conn.Open()
                Using Cmd As New SqliteCommand("Select * From [" & Name & "]", Conn), Rdr As SqliteDataReader = Cmd.ExecuteReader()
                    Dim Row As Integer = 0
                    While Rdr.Read()
                        Row += 1
                        Out.AppendLine("  Row " & Row)
                        For F As Integer = 0 To Rdr.FieldCount - 1
                            Out.AppendLine("    " & Rdr.GetName(F) & ": " & Rdr.GetValue(F).ToString)
                        Next
                    End While
                    If Row = 0 Then Out.AppendLine("  no rows")
                End Using
            End Using
            Return Out.ToString
        End Function

    End Class

    Public Class Tables
        Inherits List(Of Table)
    End Class

    Public Class Database
        Public ReadOnly Property Tables As New Tables
    End Class

    Public Class PrintOptions
        Public Property PrinterName As String
    End Class

    Public Class ReportDocument

        Public ReadOnly Property Database As New Database
        Public ReadOnly Property PrintOptions As New PrintOptions

        ''' <summary>Reads the table names from the .RPT placeholder.</summary>
        Public Sub Load(ByVal filename As String)
            Database.Tables.Clear()
            For Each Line As String In System.IO.File.ReadAllLines(filename.Replace("\"c, "/"c))
                If Line.Trim <> "" Then Database.Tables.Add(New Table(Line.Trim))
            Next
        End Sub

        Public Sub Close()
            Database.Tables.Clear()
        End Sub

        Friend Function Report_Text() As String
            Dim Out As New System.Text.StringBuilder
            For Each T As Table In Database.Tables
                Out.AppendLine(T.Rows_Text())
            Next
            Return Out.ToString
        End Function

        ''' <summary>
        ''' Prints the report's text on PrintOptions.PrinterName, as many lines a page as fit;
        ''' a page range of 0 to 0 prints every page.
        ''' </summary>
        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            Dim Lines() As String = Report_Text().Split(New String() {Environment.NewLine}, StringSplitOptions.None)
            Dim Next_Line As Integer = 0
            Dim Page As Integer = 0
            Using Doc As New PrintDocument(), Font As New Font("Courier New", 9)
                Doc.PrinterSettings.PrinterName = PrintOptions.PrinterName
                Doc.PrinterSettings.Copies = CShort(Math.Max(nCopies, 1))
                Doc.PrinterSettings.Collate = collated
                AddHandler Doc.PrintPage,
                    Sub(sender As Object, e As PrintPageEventArgs)
                        Dim Per_Page As Integer = Math.Max(CInt(Math.Floor(e.MarginBounds.Height / Font.GetHeight(e.Graphics))), 1)
                        ' Pages before the range are skipped without drawing.
                        Do
                            Page += 1
                            Dim Y As Single = e.MarginBounds.Top
                            For L As Integer = Next_Line To Math.Min(Next_Line + Per_Page, Lines.Length) - 1
                                If Page >= startPageN Then e.Graphics.DrawString(Lines(L), Font, Brushes.Black, e.MarginBounds.Left, Y)
                                Y += Font.GetHeight(e.Graphics)
                            Next
                            Next_Line += Per_Page
                        Loop While Page < startPageN AndAlso Next_Line < Lines.Length
                        e.HasMorePages = Next_Line < Lines.Length AndAlso (endPageN <= 0 OrElse Page < endPageN)
                    End Sub
                Doc.Print()
            End Using
        End Sub

    End Class

End Namespace

Namespace Global.CrystalDecisions.Windows.Forms

    ''' <summary>Shows the report's text in a read-only box.</summary>
    Public Class CrystalReportViewer
        Inherits Global.System.Windows.Forms.TextBox

        Public Property ActiveViewIndex As Integer
        Public Property DisplayGroupTree As Boolean
        Public Property ShowCloseButton As Boolean
        Public Property ShowGotoPageButton As Boolean
        Public Property ShowGroupTreeButton As Boolean
        Public Property ShowRefreshButton As Boolean
        Public Property ShowTextSearchButton As Boolean
        Public Property ReportSource As Object

        Public Sub New()
            Multiline = True
            [ReadOnly] = True
            ScrollBars = Global.System.Windows.Forms.ScrollBars.Both
            WordWrap = False
            Font = New Font("Courier New", 9)
        End Sub

        Public Overrides Sub Refresh()
            Text = CType(ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument).Report_Text().Replace(Environment.NewLine, vbCrLf)
            MyBase.Refresh()
        End Sub

    End Class

End Namespace
