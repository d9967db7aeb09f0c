<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnSubmit = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnHelp = New System.Windows.Forms.Button
        Me.btnShareware = New System.Windows.Forms.Button
        Me.btnPrintRange = New System.Windows.Forms.Button
        Me.btnAverage = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.pdlList = New System.Windows.Forms.PrintDialog
        Me.pdList = New System.Drawing.Printing.PrintDocument
        Me.mcBPE = New System.Windows.Forms.MonthCalendar
        Me.mcBP = New System.Windows.Forms.MonthCalendar
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.tbPulse = New System.Windows.Forms.TextBox
        Me.tbDiastolic = New System.Windows.Forms.TextBox
        Me.tbSystolic = New System.Windows.Forms.TextBox
        Me.tbASystolic = New System.Windows.Forms.TextBox
        Me.tbADiastolic = New System.Windows.Forms.TextBox
        Me.tbAPulse = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.tbASystolic)
        Me.Panel1.Controls.Add(Me.tbADiastolic)
        Me.Panel1.Controls.Add(Me.tbAPulse)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.tbSystolic)
        Me.Panel1.Controls.Add(Me.tbDiastolic)
        Me.Panel1.Controls.Add(Me.tbPulse)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Location = New System.Drawing.Point(5, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(187, 505)
        Me.Panel1.TabIndex = 21
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(7, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 24)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Monitoring"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(7, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(153, 24)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Blood Pressure"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(198, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(224, 25)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "PRIROTRA Technologies"
        '
        'btnSubmit
        '
        Me.btnSubmit.ForeColor = System.Drawing.Color.Blue
        Me.btnSubmit.Location = New System.Drawing.Point(260, 272)
        Me.btnSubmit.Name = "btnSubmit"
        Me.btnSubmit.Size = New System.Drawing.Size(121, 23)
        Me.btnSubmit.TabIndex = 24
        Me.btnSubmit.TabStop = False
        Me.btnSubmit.Text = "Submit"
        Me.btnSubmit.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.ForeColor = System.Drawing.Color.Blue
        Me.btnExit.Location = New System.Drawing.Point(453, 454)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(121, 36)
        Me.btnExit.TabIndex = 25
        Me.btnExit.TabStop = False
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.ForeColor = System.Drawing.Color.Blue
        Me.btnHelp.Location = New System.Drawing.Point(453, 382)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(121, 23)
        Me.btnHelp.TabIndex = 26
        Me.btnHelp.TabStop = False
        Me.btnHelp.Text = "Help"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'btnShareware
        '
        Me.btnShareware.ForeColor = System.Drawing.Color.Blue
        Me.btnShareware.Location = New System.Drawing.Point(220, 467)
        Me.btnShareware.Name = "btnShareware"
        Me.btnShareware.Size = New System.Drawing.Size(121, 23)
        Me.btnShareware.TabIndex = 27
        Me.btnShareware.TabStop = False
        Me.btnShareware.Text = "Shareware $15 USD"
        Me.btnShareware.UseVisualStyleBackColor = True
        '
        'btnPrintRange
        '
        Me.btnPrintRange.ForeColor = System.Drawing.Color.Blue
        Me.btnPrintRange.Location = New System.Drawing.Point(453, 272)
        Me.btnPrintRange.Name = "btnPrintRange"
        Me.btnPrintRange.Size = New System.Drawing.Size(121, 23)
        Me.btnPrintRange.TabIndex = 28
        Me.btnPrintRange.TabStop = False
        Me.btnPrintRange.Text = "Print Range"
        Me.btnPrintRange.UseVisualStyleBackColor = True
        '
        'btnAverage
        '
        Me.btnAverage.ForeColor = System.Drawing.Color.Blue
        Me.btnAverage.Location = New System.Drawing.Point(453, 301)
        Me.btnAverage.Name = "btnAverage"
        Me.btnAverage.Size = New System.Drawing.Size(121, 23)
        Me.btnAverage.TabIndex = 29
        Me.btnAverage.TabStop = False
        Me.btnAverage.Text = "Show Average"
        Me.btnAverage.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(217, 382)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(230, 16)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Click Help Button for Instructions"
        '
        'pdlList
        '
        Me.pdlList.UseEXDialog = True
        '
        'mcBPE
        '
        Me.mcBPE.Location = New System.Drawing.Point(396, 105)
        Me.mcBPE.Name = "mcBPE"
        Me.mcBPE.TabIndex = 32
        Me.mcBPE.TabStop = False
        '
        'mcBP
        '
        Me.mcBP.Location = New System.Drawing.Point(204, 105)
        Me.mcBP.Name = "mcBP"
        Me.mcBP.TabIndex = 34
        Me.mcBP.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(201, 79)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 16)
        Me.Label6.TabIndex = 35
        Me.Label6.Text = "Start Day"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(393, 79)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 16)
        Me.Label7.TabIndex = 36
        Me.Label7.Text = "End Day"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(30, 84)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(111, 16)
        Me.Label8.TabIndex = 37
        Me.Label8.Text = "Systolic mmHg"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(27, 144)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(117, 16)
        Me.Label9.TabIndex = 38
        Me.Label9.Text = "Diastolic mmHg"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(62, 210)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 16)
        Me.Label10.TabIndex = 39
        Me.Label10.Text = "Pulse"
        '
        'tbPulse
        '
        Me.tbPulse.Location = New System.Drawing.Point(11, 236)
        Me.tbPulse.Name = "tbPulse"
        Me.tbPulse.Size = New System.Drawing.Size(149, 20)
        Me.tbPulse.TabIndex = 2
        Me.tbPulse.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbDiastolic
        '
        Me.tbDiastolic.Location = New System.Drawing.Point(11, 175)
        Me.tbDiastolic.Name = "tbDiastolic"
        Me.tbDiastolic.Size = New System.Drawing.Size(149, 20)
        Me.tbDiastolic.TabIndex = 1
        Me.tbDiastolic.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbSystolic
        '
        Me.tbSystolic.Location = New System.Drawing.Point(11, 112)
        Me.tbSystolic.Name = "tbSystolic"
        Me.tbSystolic.Size = New System.Drawing.Size(149, 20)
        Me.tbSystolic.TabIndex = 0
        Me.tbSystolic.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbASystolic
        '
        Me.tbASystolic.Location = New System.Drawing.Point(11, 354)
        Me.tbASystolic.Name = "tbASystolic"
        Me.tbASystolic.Size = New System.Drawing.Size(149, 20)
        Me.tbASystolic.TabIndex = 50
        Me.tbASystolic.TabStop = False
        Me.tbASystolic.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbADiastolic
        '
        Me.tbADiastolic.Location = New System.Drawing.Point(11, 417)
        Me.tbADiastolic.Name = "tbADiastolic"
        Me.tbADiastolic.Size = New System.Drawing.Size(149, 20)
        Me.tbADiastolic.TabIndex = 49
        Me.tbADiastolic.TabStop = False
        Me.tbADiastolic.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbAPulse
        '
        Me.tbAPulse.Location = New System.Drawing.Point(11, 478)
        Me.tbAPulse.Name = "tbAPulse"
        Me.tbAPulse.Size = New System.Drawing.Size(149, 20)
        Me.tbAPulse.TabIndex = 48
        Me.tbAPulse.TabStop = False
        Me.tbAPulse.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(62, 452)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(47, 16)
        Me.Label11.TabIndex = 47
        Me.Label11.Text = "Pulse"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(27, 386)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(117, 16)
        Me.Label12.TabIndex = 46
        Me.Label12.Text = "Diastolic mmHg"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(30, 326)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(111, 16)
        Me.Label13.TabIndex = 45
        Me.Label13.Text = "Systolic mmHg"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(7, 283)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(88, 24)
        Me.Label14.TabIndex = 44
        Me.Label14.Text = "Average"
        '
        'main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(592, 516)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.mcBP)
        Me.Controls.Add(Me.mcBPE)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnAverage)
        Me.Controls.Add(Me.btnPrintRange)
        Me.Controls.Add(Me.btnShareware)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSubmit)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "main"
        Me.Text = "PRIROTRA Technologies"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnSubmit As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnShareware As System.Windows.Forms.Button
    Friend WithEvents btnPrintRange As System.Windows.Forms.Button
    Friend WithEvents btnAverage As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pdlList As System.Windows.Forms.PrintDialog
    Friend WithEvents pdList As System.Drawing.Printing.PrintDocument
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents mcBPE As System.Windows.Forms.MonthCalendar
    Friend WithEvents mcBP As System.Windows.Forms.MonthCalendar
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tbASystolic As System.Windows.Forms.TextBox
    Friend WithEvents tbADiastolic As System.Windows.Forms.TextBox
    Friend WithEvents tbAPulse As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents tbSystolic As System.Windows.Forms.TextBox
    Friend WithEvents tbDiastolic As System.Windows.Forms.TextBox
    Friend WithEvents tbPulse As System.Windows.Forms.TextBox

End Class
