' Records daily blood pressure readings in an Access database, averages them over a chosen range
' of days and prints a report of them. A reading saved from the first calendar and three text
' boxes becomes one row of the pressure table. createdocument walks the range one day at a time,
' builds the report text and fills the average boxes. Printing writes that text to Print.txt,
' reopens it as a reader and lets PrintDocument events draw it. beginprint creates the font that
' pageprint needs, pageprint reads the shared reader page by page, and endprint disposes the font.
Imports System
Imports System.Math
Imports System.Drawing.Printing
Imports System.IO

Public Class main

    ''' <summary>
    ''' Set to a value from -10 to 10 by the CheckedChanged handlers at the end of the class.
    ''' </summary>
    Dim v As Integer = 0

    ''' <summary>
    ''' Report text built by createdocument and written to Print.txt before each print.
    ''' </summary>
    Dim strDocument As String
    ''' <summary>
    ''' Jet provider with a relative path, so Pressure.mdb is looked up in the working directory.
    ''' </summary>
    Dim strCS As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=Pressure.mdb"
    Dim pd As PrintDocument
    Dim pf As Font
    ''' <summary>
    ''' Reader on Print.txt shared with pageprint, which continues reading from where the previous
    ''' page stopped.
    ''' </summary>
    Dim file As IO.TextReader
    ''' <summary>
    ''' Page counter that pageprint increments; it is a field, so its value carries over between
    ''' print jobs.
    ''' </summary>
    Dim pages As Integer = 0

    ''' <summary>
    ''' Shows this form and hides the First form.
    ''' </summary>
    Private Sub main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Focus()
        Me.Show()
        First.Hide()

    End Sub

    ''' <summary>
    ''' Adds one row of date, systolic, diastolic and pulse in that order.
    ''' </summary>
    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click

        'VALUES -- ONE COMMAND TEXT
        Dim cn As New OleDb.OleDbConnection(strCS)
        cn.Open()
        ' OleDb parameters are positional, so the four values must follow the table's column
        ' order.
        Dim strSQL As String = "INSERT INTO pressure VALUES (?, ?, ?, ?)"
        Dim cmd As New OleDb.OleDbCommand(strSQL, cn)
        ' The date is stored as CStr of the date part, the same form the range queries use to find
        ' it.
        cmd.Parameters.AddWithValue("?", CStr(mcBP.SelectionRange.Start.Date))
        cmd.Parameters.AddWithValue("?", tbSystolic.Text)
        cmd.Parameters.AddWithValue("?", tbDiastolic.Text)
        cmd.Parameters.AddWithValue("?", tbPulse.Text)
        cmd.ExecuteNonQuery()
        cn.Close()

    End Sub

    Private Sub btnPrintRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintRange.Click

        ' Builds strDocument and also refreshes the average boxes.
        createdocument()

        ' FileMode.Create overwrites any earlier Print.txt; closing the writer also closes the
        ' FileStream.
        Dim fs As New FileStream("Print.txt", FileMode.Create, FileAccess.Write)
        Dim sw As New StreamWriter(fs)
        sw.Write(strDocument)
        sw.Close()


        Try
            file = New StreamReader("Print.txt")

            ' The inner Finally closes the reader and disposes pd and pf whether or not printing
            ' fails, and the outer Catch then shows the error message.
            Try
                pd = New PrintDocument

                'prepare printing document

                pd.DocumentName = Date.Now.Millisecond.ToString()

                AddHandler pd.BeginPrint, AddressOf Me.beginprint
                AddHandler pd.PrintPage, AddressOf Me.pageprint
                AddHandler pd.EndPrint, AddressOf endprint

                ' Print returns only after BeginPrint, every PrintPage and EndPrint have run.
                pd.Print()

            Finally
                file.Close()
                If pd IsNot Nothing Then pd.Dispose()
                If pf IsNot Nothing Then pf.Dispose()
                'Clean up any resources being used.
            End Try

        Catch ex As Exception

            MessageBox.Show(ex.Message)

        End Try

        Me.Focus()

    End Sub

    ''' <summary>
    ''' Draws up to one page of lines from the shared reader and asks for another page while lines
    ''' remain.
    ''' </summary>
    Private Sub pageprint(ByVal sender As Object, ByVal e As PrintPageEventArgs)

        Dim linesPerPage As Single = 0
        Dim yPos As Single = 0
        Dim count As Integer = 0
        Dim leftMargin As Single = e.MarginBounds.Left
        Dim topMargin As Single = e.MarginBounds.Top
        Dim line As String = String.Empty

        pages += 1

        ' Only when the running count equals 2 is landscape requested; if setting it throws,
        ' portrait is used.
        If pages = 2 Then
            Try
                e.PageSettings.Landscape = True
            Catch exp1 As Exception
                e.PageSettings.Landscape = False
            End Try
        Else
            e.PageSettings.Landscape = False
        End If

        ' Only whole lines fit. For example, 900 / 15.5 = 58.06 gives 58 lines.
        linesPerPage = Floor(e.MarginBounds.Height / pf.GetHeight(e.Graphics))
        While count < linesPerPage
            line = file.ReadLine()
            If line Is Nothing Then
                Exit While
            End If
            ' Each row sits one font height below the last; for example, with top 100 and height
            ' 15.5, row 3 is drawn at 100 + 3 * 15.5 = 146.5.
            yPos = topMargin + (count * pf.GetHeight(e.Graphics))
            e.Graphics.DrawString(line, pf, Brushes.Black, leftMargin, yPos, New StringFormat())
            count += 1
        End While
        ' More pages are requested only while lines are left to read.
        If file.Peek() <> -1 Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If

    End Sub

    ''' <summary>
    ''' Runs after the last page; beginprint creates a new font for each job.
    ''' </summary>
    Private Sub endprint(ByVal sender As Object, ByVal e As PrintEventArgs)

        'Clean up any resources being used.

        pf.Dispose()

    End Sub

    Private Sub beginprint(ByVal sender As Object, ByVal e As PrintEventArgs)
        'Load font before page printing 
        ' pageprint needs this font for its line height, so it must exist before the first
        ' PrintPage.
        pf = New Font("Times New Roman", 10)

    End Sub

    ''' <summary>
    ''' Lists every reading from the first calendar's day through the second calendar's day, then
    ''' appends their averages and copies those averages into the text boxes.
    ''' </summary>
    Private Sub createdocument()

        strDocument = "Blood Pressure Readings" & vbCrLf & vbCrLf

        Dim total As Double = 0
        Dim totald As Double = 0
        Dim totalp As Double = 0
        Dim systolic As Double = 0
        Dim diastolic As Double = 0
        Dim pulse As Double = 0
        Dim totals As Double = 0
        Dim totald1 As Double = 0
        Dim totalp1 As Double = 0
        Dim flag As Boolean = True
        Dim Sdate, Edate, ndate As System.DateTime
        ' If the end day is before the start day, the loop below runs once and reads only the
        ' start day.
        Sdate = mcBP.SelectionRange.Start
        ' Both ends of the range come from the start of each calendar's selection.
        Edate = mcBPE.SelectionRange.Start

        ndate = Sdate

        Dim cn As New OleDb.OleDbConnection(strCS)
        cn.Open()

        ' Days are inclusive: a range from day 1 to day 3 runs three queries, for days 1, 2 and 3.
        While flag = True

            Dim strSQL As String = "SELECT * FROM pressure WHERE Date = ?"
            Dim cmd As New OleDb.OleDbCommand(strSQL, cn)
            ' The date string must match the CStr form used when the row was saved, or the day
            ' finds no rows.
            cmd.Parameters.AddWithValue("?", CStr(ndate))
            Dim r As OleDb.OleDbDataReader = cmd.ExecuteReader
            ' Each row adds one to every count and adds its value to every sum; for example,
            ' systolic values 120 and 130 give totals 250 and total 2, so the average is 125.
            While r.Read
                total += 1
                systolic = r("Systolic")
                totals = totals + systolic

                totald += 1
                diastolic = r("Diastolic")
                totald1 = totald1 + diastolic

                totalp += 1
                pulse = r("Pulse")
                totalp1 = totalp1 + pulse

                strDocument = strDocument & ndate & " ****   Systolic -- " & systolic & "  --  Diastolic  -- " & diastolic & "  --  Pulse  -- " & pulse & vbCrLf

            End While
            ' The reader must be closed before the next day's ExecuteReader on the same
            ' connection.
            r.Close()
            ' The loop ends once the current day reaches or passes the end day.
            If ndate >= Edate Then
                flag = False
            Else
                ndate = ndate.AddDays(1)
            End If
        End While
        cn.Close()


        ' The heading names the range even when it has no readings.
        strDocument = strDocument & vbCrLf & "Average Between ----   " & Sdate & " and " & Edate & " is -- "

        ' Dividing Doubles by zero gives NaN rather than an error, so an empty range is reported
        ' as text here and in the average boxes.
        If total = 0 Then
            strDocument = strDocument & "No Readings"
            tbASystolic.Text = "No Readings"
            tbADiastolic.Text = "No Readings"
            tbAPulse.Text = "No Readings"
            ' Skips the averages and goes to the end of the method.
            GoTo a
        End If

        strDocument = strDocument & "Systolic -- " & totals / total & "  --  Diastolic  -- " & totald1 / totald & "  --  Pulse  -- " & totalp1 / totalp & vbCrLf

        ' The Double quotient is converted implicitly to text for the box.
        tbASystolic.Text = totals / total
        tbADiastolic.Text = totald1 / totald
        tbAPulse.Text = totalp1 / totalp

a:

    End Sub

    ''' <summary>
    ''' Repeats createdocument's day-by-day query and averaging but only fills the boxes, so changes
    ''' to the query or loop must be made in both places.
    ''' </summary>
    Private Sub btnAverage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAverage.Click

        Dim total As Double = 0
        Dim totald As Double = 0
        Dim totalp As Double = 0
        Dim systolic As Double = 0
        Dim diastolic As Double = 0
        Dim pulse As Double = 0
        Dim totals As Double = 0
        Dim totald1 As Double = 0
        Dim totalp1 As Double = 0
        Dim flag As Boolean = True
        Dim Sdate, Edate, ndate As System.DateTime
        Sdate = mcBP.SelectionRange.Start
        Edate = mcBPE.SelectionRange.Start

        ndate = Sdate

        Dim cn As New OleDb.OleDbConnection(strCS)

        cn.Open()

        While flag = True

            Dim strSQL As String = "SELECT * FROM pressure WHERE Date = ?"
            Dim cmd As New OleDb.OleDbCommand(strSQL, cn)
            ' Same date string form as in btnSubmit_Click and createdocument.
            cmd.Parameters.AddWithValue("?", CStr(ndate))
            Dim r As OleDb.OleDbDataReader = cmd.ExecuteReader
            While r.Read
                total += 1
                systolic = r("Systolic")
                totals = totals + systolic

                totald += 1
                diastolic = r("Diastolic")
                totald1 = totald1 + diastolic

                totalp += 1
                pulse = r("Pulse")
                totalp1 = totalp1 + pulse


            End While
            r.Close()
            If ndate >= Edate Then
                flag = False
            Else
                ndate = ndate.AddDays(1)
            End If
        End While
        cn.Close()
        ' A range with no rows shows text instead of dividing by zero.
        If total = 0 Then

            tbASystolic.Text = "No Readings"
            tbADiastolic.Text = "No Readings"
            tbAPulse.Text = "No Readings"

        Else

            tbASystolic.Text = totals / total
            tbADiastolic.Text = totald1 / totald
            tbAPulse.Text = totalp1 / totalp


        End If


    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click

        HP.Show()

        HP.Focus()


    End Sub

    Private Sub btnShareware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShareware.Click

        ' Shows the Shareware form and brings it to the front.
        Shareware.Show()

        Shareware.Focus()


    End Sub

    ''' <summary>
    ''' End stops the whole process at once, without the normal closing of forms.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        End


    End Sub

    ''' <summary>
    ''' Each of these handlers sets v to the signed number in its name, from -10 through 10.
    ''' </summary>
    Private Sub rbM10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        v = -10

    End Sub

    Private Sub rbM9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        v = -9

    End Sub

    Private Sub rbM8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        v = -8

    End Sub

    Private Sub rbM7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        v = -7

    End Sub

    Private Sub rbM6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        v = -6

    End Sub

    Private Sub rbM5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        v = -5

    End Sub

    Private Sub rbM4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        v = -4

    End Sub

    Private Sub rbM3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        v = -3

    End Sub

    Private Sub rbM2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        v = -2

    End Sub

    Private Sub rbM1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        v = -1

    End Sub

    Private Sub rb0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        v = 0

    End Sub

    Private Sub rbP1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        v = 1

    End Sub

    Private Sub rbP2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        v = 2

    End Sub

    Private Sub rbP3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        v = 3

    End Sub

    Private Sub rbP4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        v = 4

    End Sub

    Private Sub rbP5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        v = 5

    End Sub

    Private Sub rbP6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        v = 6

    End Sub

    Private Sub rbP7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        v = 7

    End Sub

    Private Sub rbP8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        v = 8

    End Sub

    Private Sub rbP9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        v = 9

    End Sub

    Private Sub rbP10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        v = 10

    End Sub

End Class
