<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HP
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tbHelp = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'tbHelp
        '
        Me.tbHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbHelp.Multiline = True
        Me.tbHelp.Name = "tbHelp"
        Me.tbHelp.ReadOnly = True
        Me.tbHelp.TabStop = False
        Me.tbHelp.Text = "Blood Pressure Monitoring - Instructions" & vbCrLf & vbCrLf & _
            "Enter a reading: type Systolic, Diastolic and Pulse, pick the day on the Start Day calendar and click Submit." & vbCrLf & vbCrLf & _
            "Average: pick the first day on Start Day and the last day on End Day, then click Show Average. The averages appear under Average; ""No Readings"" means that the range holds none." & vbCrLf & vbCrLf & _
            "Print: pick the range the same way and click Print Range. Every reading in the range and the averages are printed on the default printer." & vbCrLf & vbCrLf & _
            "Help shows these instructions, Shareware $15 USD tells about the shareware, and Exit ends the program."
        '
        'HP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 260)
        Me.Controls.Add(Me.tbHelp)
        Me.Name = "HP"
        Me.Text = "Help"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbHelp As System.Windows.Forms.TextBox

End Class
