<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Instructions
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.OKButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Double-click the tray icon, or choose Pen, to draw." & vbCrLf & _
            "Hold the left button and drag to draw a line." & vbCrLf & _
            "Right-click on the layer for a note, or choose Text." & vbCrLf & _
            "Ctrl + any key goes back to click-through, where the mouse" & vbCrLf & _
            "works on the windows beneath." & vbCrLf & _
            "Reset clears the drawing." & vbCrLf & _
            "Hide hides the layer; Show brings it back." & vbCrLf & _
            "Exit closes the program."
        '
        'OKButton
        '
        Me.OKButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OKButton.Location = New System.Drawing.Point(317, 145)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Text = "OK"
        '
        'Instructions
        '
        Me.AcceptButton = Me.OKButton
        Me.ClientSize = New System.Drawing.Size(404, 180)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.OKButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Instructions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sketch Screen Help"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents OKButton As System.Windows.Forms.Button

End Class
