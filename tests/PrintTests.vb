Imports System.Reflection
Imports FarPoint.Win.Spread

''' <summary>
''' Printing a certificate through the program's own print path, on the PDF printer that stands in for the paper
''' one (stubs/services.sh: CUPS queue "PDF", cups-pdf), then the rules of that path (CertificateController.Print):
''' what the options hide, and a long text spread over pages. Form 0101 of the try data, patient 00001234; rows a test
''' adds are removed.
''' </summary>
Public Class PrintTests
    Implements IDisposable

    ReadOnly FirstAuto As String
    ReadOnly StartStamp As String = Format(Now, "yyyyMMddHHmmss")
    ReadOnly MaxRows As String
    Dim F As Frm제증명

    Const Treatment = "cfa_form = '0101' AND cfa_attrcode = 'ta치료소견'"

    Sub New()
        Prepare()
        FirstAuto = Scalar("SELECT IFNULL(MAX(cl_auto), 0) FROM certificatelist")
        MaxRows = Scalar("SELECT cfa_maxrows FROM certificateformattr WHERE " & Treatment)
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        If F IsNot Nothing Then F.Close()
        Dim Mine = "SELECT cl_auto FROM certificatelist WHERE cl_auto > " & FirstAuto & " AND cl_chart = '00001234'"
        My_EXECUTE(DbConnection, "DELETE FROM certificatelistattr WHERE cla_clauto IN (SELECT * FROM (" & Mine & ") m)", WSREC.DBDir)
        My_EXECUTE(DbConnection, "DELETE FROM certificatelist WHERE cl_auto IN (SELECT * FROM (" & Mine & ") m)", WSREC.DBDir)
        My_EXECUTE(DbConnection, "DELETE FROM cerlist WHERE cer_chart = '00001234' AND cer_ymd >= '" & StartStamp & "'", WSREC.DBDir)
        If MaxRows <> "" Then My_EXECUTE(DbConnection, "UPDATE certificateformattr SET cfa_maxrows = " & Val(MaxRows) & " WHERE " & Treatment, WSREC.DBDir)
    End Sub

    Private Function Run(Name As String, ParamArray Args() As Object) As Object
        Return Fire(F, Name, Args)
    End Function

    ''' <summary>The main screen with 진단서 (0101) picked from the tree and the patient 00001234 loaded, as the user has it.</summary>
    Private Sub OpenCertificate()
        F = DirectCast(Start.OpenScreen("ADMINISTRATOR", False), Frm제증명)
        Dim List = F.sprFormList.Sheets(0)
        Dim Row = ColumnValues(List, List.Columns("Form").Index).IndexOf("0101")
        Run("sprFormList_CellDoubleClick", F.sprFormList, New CellClickEventArgs(Nothing, Row, 0, 0, 0, MouseButtons.Left, False, False))
        Run("InjukSetting", "00001234", "01", "정하늘", False)
        Run("BalHangCellValueChange")
    End Sub

    ''' <summary>The print copy PrtSet makes of the screen's sheet, laid out for print by the program's Print.</summary>
    Private Function PrintCopy(JuminAll As Boolean, Wonbon As Boolean, ByRef P As CertificateController.Print, Optional Diagonal As Boolean = False) As SheetView
        Dim Spread As New FpSpread
        Spread.Sheets.Add(F.sprForm.ActiveSheet.Clone)
        P = New CertificateController.Print(Spread.Sheets(0), "0101", CertAttrRecord.Version, CertAttrRecord.Jumin, JuminAll, "", False, Wonbon, Diagonal)
        Return Spread.Sheets(0)
    End Function

    Private Shared Function Cell(Sheet As SheetView, Code As String) As Model.CellRange
        Dim R, C As Integer
        Assert.True(FormAttrSeek("0101", CertAttrRecord.Version, Code, "", R, C), Code)
        Return New Model.CellRange(R, C, 1, 1)
    End Function

    ''' <summary>Where cups-pdf puts a printed job: its Out folder (${HOME} is this user's home) or, for a job of an unknown
    ''' user, its AnonDirName.</summary>
    Private Shared Function PageFolders() As String()
        Dim Home = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile)
        Dim Out = IO.Path.Combine(Home, "PDF"), Anon = "/var/spool/cups-pdf/ANONYMOUS"
        Const Conf = "/etc/cups/cups-pdf.conf"
        If IO.File.Exists(Conf) Then
            For Each Line In IO.File.ReadAllLines(Conf).Select(Function(l) l.Trim())
                If Line.StartsWith("Out ") Then Out = Line.Substring(4).Trim().Replace("${HOME}", Home).Replace("${USER}", Environment.UserName)
                If Line.StartsWith("AnonDirName ") Then Anon = Line.Substring(12).Trim()
            Next
        End If
        Return {Out, Anon}
    End Function

    Private Shared Function Pages() As List(Of String)
        Return PageFolders().Where(Function(d) IO.Directory.Exists(d)).SelectMany(Function(d) IO.Directory.GetFiles(d, "*.pdf")).ToList()
    End Function

    ''' <summary>The pages there once CUPS has no job left (so a page an earlier test printed isn't taken for this one's).</summary>
    Private Shared Function PagesWhenIdle() As List(Of String)
        For i = 1 To 80
            Dim Info As New ProcessStartInfo("lpstat", "-o") With {.UseShellExecute = False, .RedirectStandardOutput = True}
            Using P = Process.Start(Info)
                Dim Jobs = P.StandardOutput.ReadToEnd()
                P.WaitForExit()
                If Jobs.Trim() = "" Then Exit For
            End Using
            Threading.Thread.Sleep(250)
        Next
        Threading.Thread.Sleep(500)
        Return Pages()
    End Function

    ''' <summary>The first PDF that appears beside the ones there before, once CUPS has written it whole (up to 20 s).</summary>
    Private Shared Function NewPage(Before As List(Of String)) As String
        For i = 1 To 80
            Dim Found = Pages().Except(Before).FirstOrDefault()
            If Found IsNot Nothing Then
                Dim Size = -1L
                For k = 1 To 20
                    Threading.Thread.Sleep(250)
                    Dim Now = New IO.FileInfo(Found).Length
                    If Now > 0 AndAlso Now = Size Then Return Found
                    Size = Now
                Next
                Return Found
            End If
            Threading.Thread.Sleep(250)
        Next
        Return Nothing
    End Function

    ' 출력 on a certificate with a patient saves it and prints it on the printer the program names (none set: the
    ' default, the PDF queue): one portrait page holding the drawn sheet lands where cups-pdf puts it.
    <Fact>
    Public Sub ACertificatePrintedFromTheMainScreenLandsAsAPage()
        OpenCertificate()
        Dim Before = PagesWhenIdle()
        Run("sBtnPrint_Click", F, EventArgs.Empty)
        Assert.NotEqual("", Scalar("SELECT cl_auto FROM certificatelist WHERE cl_auto > " & FirstAuto & " AND cl_chart = '00001234'"))
        Dim Page = NewPage(Before)
        Assert.True(Page IsNot Nothing, "no page in " & String.Join(", ", PageFolders()))
        Dim Pdf = IO.File.ReadAllText(Page, Text.Encoding.GetEncoding(28591))
        Dim Box = Text.RegularExpressions.Regex.Match(Pdf, "/MediaBox\s*\[\s*0 0 (\d+)[.\d]* (\d+)")
        Assert.True(Box.Success AndAlso Val(Box.Groups(2).Value) > Val(Box.Groups(1).Value), "not a portrait page")
        Assert.Matches("/Subtype\s*/Image", Pdf)
    End Sub

    ' Print's rules on the copy: the header rows hidden on screen (title) print; without "whole resident number" the
    ' back digits are masked, with it they print; without 원본 the first titled row is spanned over the rest of the line;
    ' backgrounds print white; the printer is the one named; a certificate prints portrait on one page wide.
    <Fact>
    Public Sub ThePrintCopyFollowsTheOptions()
        OpenCertificate()
        Dim P As CertificateController.Print = Nothing
        Dim Title = F.sprForm.ActiveSheet.Cells(1, 1).Value & ""
        Assert.False(F.sprForm.ActiveSheet.Rows(1).Visible)

        Dim Off = PrintCopy(False, False, P)
        Dim J = Cell(Off, "lb주민번호")
        Assert.Equal("850312-2******", Off.Cells(J.Row, J.Column).Value)
        Assert.True(Off.Rows(1).Visible)
        Dim TitleRow = Enumerable.Range(0, Off.RowCount).First(Function(r) (F.sprForm.ActiveSheet.Cells(r, 1).Value & "") <> "")
        Dim Span = Off.GetSpanCell(TitleRow, 1)
        Assert.Equal(Off.ColumnCount - 1, Span.ColumnCount)
        Assert.All(Enumerable.Range(0, Off.ColumnCount), Sub(c) Assert.Equal(Drawing.Color.White, Off.Cells(J.Row, c).BackColor))
        Assert.Equal(PrintOrientation.Portrait, Off.PrintInfo.Orientation)
        Assert.True(Off.PrintInfo.UseSmartPrint)
        Assert.Equal(1, Off.PrintInfo.SmartPrintPagesWide)
        Assert.Equal("", Off.PrintInfo.Printer)

        Dim Spread As New FpSpread
        Spread.Sheets.Add(F.sprForm.ActiveSheet.Clone)
        P = New CertificateController.Print(Spread.Sheets(0), "0101", CertAttrRecord.Version, CertAttrRecord.Jumin, True, "PDF", False, True, False)
        Dim [On] = Spread.Sheets(0)
        Assert.Equal("850312-2048213", [On].Cells(J.Row, J.Column).Value)
        Assert.Equal(F.sprForm.ActiveSheet.GetSpanCell(TitleRow, 1)?.ColumnCount, [On].GetSpanCell(TitleRow, 1)?.ColumnCount)
        Assert.Equal("PDF", [On].PrintInfo.Printer)
    End Sub

    ' PrintOut: a text area longer than its lines (cfa_maxrows, one fewer for a PDF) prints on as many pages as it needs,
    ' each its slice of the text with "Page : n" in the footer, as name_1.pdf, name_2.pdf …; with the option 출력시 빈
    ' 상병소견 사선처리 the empty diagnosis cells of the pages after the first are struck through.
    <Fact>
    Public Sub ALongTextPrintsOnAsManyPagesAsItNeeds()
        My_EXECUTE(DbConnection, "UPDATE certificateformattr SET cfa_maxrows = 3 WHERE " & Treatment, WSREC.DBDir)
        OpenCertificate()
        Dim T = Cell(F.sprForm.ActiveSheet, "ta치료소견")
        F.sprForm.ActiveSheet.Cells(T.Row, T.Column).Value = String.Join(vbCrLf, {"a", "b", "c", "d", "e"})
        Dim P As CertificateController.Print = Nothing
        Dim Copy = PrintCopy(True, True, P, True)
        Dim D = Cell(Copy, "ta상병명칭")
        Assert.Null(Copy.Cells(D.Row, D.Column).Border?.DiagonalLine)
        Dim Dir = IO.Path.Combine(IO.Path.GetTempPath(), "ralrito_print_" & Guid.NewGuid().ToString("N"))
        Try
            Assert.Equal(3, P.PrintOut(IO.Path.Combine(Dir, "cert.pdf")))
            Assert.Equal("e", Copy.Cells(T.Row, T.Column).Value)
            Assert.Equal("/r#Page : 3", Copy.PrintInfo.Footer)
            Assert.True(Copy.Cells(D.Row, D.Column).Border.DiagonalDown)
            For n = 1 To 3
                Dim Pdf = IO.Path.Combine(Dir, "cert_" & n & ".pdf")
                Assert.True(IO.File.Exists(Pdf) AndAlso New IO.FileInfo(Pdf).Length > 0, Pdf)
                Assert.StartsWith("%PDF", IO.File.ReadAllText(Pdf).Substring(0, 4))
            Next
        Finally
            If IO.Directory.Exists(Dir) Then IO.Directory.Delete(Dir, True)
        End Try
    End Sub
End Class
