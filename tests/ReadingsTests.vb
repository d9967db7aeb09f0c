' Each test starts on a fresh Pressure.mdb made from src/Pressure.sql in the working folder, and
' goes through main's own buttons.
Public Class ReadingsTests

    ''' <summary>
    ''' A fixed day keeps the expected report strings and the stored date text the same on every
    ''' run.
    ''' </summary>
    Private ReadOnly Day As Date = New Date(2026, 3, 10)
    Private ReadOnly form As main

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this reset runs before every test: delete the
    ''' file, then run the whole schema script as one command.
    ''' </summary>
    Public Sub New()
        IO.File.Delete("Pressure.mdb")
        Dim cn As New OleDb.OleDbConnection("Data Source=Pressure.mdb")
        cn.Open()
        Dim cmd As New OleDb.OleDbCommand(IO.File.ReadAllText("Pressure.sql"), cn)
        cmd.ExecuteNonQuery()
        ' The default instance is used, so Submit and PickRange act on the same form that the
        ' buttons read.
        form = My.Forms.main
        form.Show()
    End Sub

    Private Sub Submit(ByVal day As Date, ByVal systolic As String, ByVal diastolic As String, ByVal pulse As String)
        ' mcBP sets both the submission date and the start of the range.
        form.mcBP.SetDate(day)
        form.tbSystolic.Text = systolic
        form.tbDiastolic.Text = diastolic
        form.tbPulse.Text = pulse
        form.btnSubmit.PerformClick()
    End Sub

    ''' <summary>
    ''' mcBPE sets only the end of the range, while mcBP also sets the day of any later Submit.
    ''' </summary>
    Private Sub PickRange(ByVal startDay As Date, ByVal endDay As Date)
        form.mcBP.SetDate(startDay)
        form.mcBPE.SetDate(endDay)
    End Sub

    <Fact>
    Public Sub SubmitStoresTheReadingOnThePickedDay()
        Submit(Day, "120", "80", "70")
        Dim cn As New OleDb.OleDbConnection("Data Source=Pressure.mdb")
        cn.Open()
        ' A separate connection reads back what main wrote.
        Dim r As OleDb.OleDbDataReader = New OleDb.OleDbCommand("SELECT * FROM pressure", cn).ExecuteReader
        Assert.True(r.Read)
        ' The date comes back as text equal to CStr(Day), while the numbers come back as Double.
        Assert.Equal(CStr(Day), r("Date"))
        Assert.Equal(120.0, r("Systolic"))
        Assert.Equal(80.0, r("Diastolic"))
        Assert.Equal(70.0, r("Pulse"))
        ' A second Read returning False shows that one submit adds exactly one row.
        Assert.False(r.Read)
    End Sub

    <Fact>
    Public Sub ShowAverageGivesTheMeansOfTheRangeOrNoReadings()
        Submit(Day, "120", "80", "60")
        Submit(Day.AddDays(2), "130", "91", "71")
        ' The third reading lies outside the range, so its 200s would skew every mean if it were
        ' counted.
        Submit(Day.AddDays(3), "200", "200", "200")
        PickRange(Day, Day.AddDays(2))
        form.btnAverage.PerformClick()
        ' The range Day to Day+2 keeps both ends, so (120+130)/2 = 125, (80+91)/2 = 85.5 and
        ' (60+71)/2 = 65.5.
        Assert.Equal("125", form.tbASystolic.Text)
        Assert.Equal("85.5", form.tbADiastolic.Text)
        Assert.Equal("65.5", form.tbAPulse.Text)

        ' No reading falls in this range, so all three boxes show the placeholder.
        PickRange(Day.AddDays(-5), Day.AddDays(-1))
        form.btnAverage.PerformClick()
        Assert.Equal("No Readings", form.tbASystolic.Text)
        Assert.Equal("No Readings", form.tbADiastolic.Text)
        Assert.Equal("No Readings", form.tbAPulse.Text)
    End Sub

    <Fact>
    Public Sub PrintRangeWritesAndPrintsTheReport()
        ' PrinterSettings.IsValid is False when there is no default printer.
        Assert.True(New PrinterSettings().IsValid, "no default printer: run stubs/printer.sh")
        Dim pdfs As String = IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        IO.Directory.CreateDirectory(pdfs)
        ' The PDFs already present are counted, so a new job is found by the change in count.
        Dim before As Integer = IO.Directory.GetFiles(pdfs, "*.pdf").Length
        Submit(Day, "120", "80", "60")
        Submit(Day.AddDays(1), "130", "90", "70")
        PickRange(Day, Day.AddDays(1))
        form.btnPrintRange.PerformClick()
        Dim report As String = IO.File.ReadAllText("Print.txt")
        Dim first As String = Day & " ****   Systolic -- 120  --  Diastolic  -- 80  --  Pulse  -- 60"
        ' (80+90)/2 = 85 and (60+70)/2 = 65.
        Dim averages As String = "Systolic -- 125  --  Diastolic  -- 85  --  Pulse  -- 65"
        Assert.Contains(first, report)
        Assert.Contains(Day.AddDays(1) & " ****   Systolic -- 130", report)
        Assert.Contains("Average Between ----   " & Day & " and " & Day.AddDays(1) & " is -- " & averages, report)
        Assert.Equal("125", form.tbASystolic.Text)

        ' cups-pdf writes the job a moment later.
        Dim pdf As String = Nothing
        ' The loop polls for up to about 30 seconds, at 500 ms a step, then waits one more second
        ' for the writer and takes the newest file.
        For wait As Integer = 1 To 60
            Dim found As String() = IO.Directory.GetFiles(pdfs, "*.pdf")
            If found.Length > before Then
                Threading.Thread.Sleep(1000)
                pdf = found.OrderBy(Function(f) IO.File.GetLastWriteTime(f)).Last()
                Exit For
            End If
            Threading.Thread.Sleep(500)
        Next
        Assert.NotNull(pdf)
        ' pdftotext writes the layout text to standard output ("-"), which is read whole.
        Dim text As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim printed As String = text.StandardOutput.ReadToEnd()
        Assert.Contains("Systolic -- 120", printed)
        Assert.Contains("Systolic -- 125", printed)

        PickRange(Day.AddDays(-5), Day.AddDays(-1))
        form.btnPrintRange.PerformClick()
        ' With an empty range, the averages line ends the file with the placeholder.
        Assert.EndsWith("is -- No Readings", IO.File.ReadAllText("Print.txt"))
    End Sub

End Class
