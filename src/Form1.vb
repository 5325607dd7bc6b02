' A sketch overlay form: left-button drags add points to one shared GraphicsPath, and each move
' invalidates the form so the Paint handler redraws the whole path. A right-click or the Text menu
' item shows the Notes form and binds its RichTextBox to URTB, so keys typed there reach this
' form. The form switches between a half-transparent white sketching look and an opaque WhiteSmoke
' one. A key press with Ctrl held, in the form or in the notes box, returns it to opaque.
Imports System.Drawing.Drawing2D

Public Class Form1

    Dim cbCount As Integer
    '---------------------------------------<
    'variable for line drawing trigger


    Public SelControl As Object
    Public Drag1 As Boolean
    Public Drag2 As Boolean
    Public Drag3 As Boolean
    Public Drag4 As Boolean
    Public isMoving As Boolean
    ''' <summary>
    ''' Shared by MouseDown, MouseMove, Paint and Reset; it keeps every stroke until Reset empties
    ''' it.
    ''' </summary>
    Dim mousePath As New System.Drawing.Drawing2D.GraphicsPath

    'End of line drawing triggers

    Dim myAlpha As Int32 = 100
    Dim myUserColor As New Color
    Dim myPenWidth As Single = 3

    Dim lbl1 As New RichTextBox
    Dim lbl2 As New Label

    Private WithEvents URTB As RichTextBox

    Private Sub Form1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ' New Graphics Path

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Starting a new figure keeps the new stroke from being joined to the last point of
            ' the previous stroke.
            mousePath.StartFigure()


        End If


        If e.Button = Windows.Forms.MouseButtons.Right Then
            Notes.Location = e.Location
            Notes.Show()
            ' Assigning the WithEvents field moves the KeyDown handler onto this box, so
            ' URTB_KeyDown fires for keys typed in the notes.
            URTB = Notes.RichTextBox1
            Notes.TopMost = True

        End If

    End Sub

    Private Sub URTB_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles URTB.KeyDown

        If (Control.ModifierKeys And Keys.Control) <> 0 Then
            Me.BackColor = Color.WhiteSmoke
            Me.Opacity = 1

        End If

    End Sub

    Private Sub Form1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

        If e.Button = Windows.Forms.MouseButtons.Left Then
            'try to avaoid error
            Try
                ' Each move adds a zero-length segment at the cursor; within one figure the path
                ' links consecutive segments, so the points draw as a continuous line.
                mousePath.AddLine(e.X, e.Y, e.X, e.Y)

                'required reset 
                Me.Invalidate()


            Catch
                MsgBox("error occured... Error #LMB.NO.ACT")

            End Try


        End If

        If e.Button = Windows.Forms.MouseButtons.Right Then

        End If
    End Sub

    Private Sub Form1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Try
            Dim p

            ' This overwrites the starting value of 100 on every paint, so the pen always uses
            ' alpha 200. myUserColor is never assigned here, so it keeps the default Color with
            ' zero RGB parts, which gives a black pen.
            myAlpha = 200
            p = New Pen(Color.FromArgb(myAlpha, myUserColor), myPenWidth)
            e.Graphics.DrawPath(p, mousePath)
            ' A new pen is created and disposed on each paint, so none is held between repaints.
            p.Dispose()

        Catch

        End Try

    End Sub


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.BackColor = Color.WhiteSmoke
        Me.Opacity = 1
    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick

        Me.BackColor = Color.White
        ' At half opacity, what lies behind the form shows through while sketching.
        Me.Opacity = 0.5

    End Sub

    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If (Control.ModifierKeys And Keys.Control) <> 0 Then
            Me.BackColor = Color.WhiteSmoke
            Me.Opacity = 1

        End If

    End Sub

    Private Sub ResetToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ResetToolStripMenuItem.Click
        Me.BackColor = Color.White
        Me.Opacity = 0.5
        ' Only the path is cleared; the form ends up opaque WhiteSmoke.
        mousePath.Reset()
        Me.BackColor = Color.WhiteSmoke
        Me.Opacity = 1
    End Sub
    Private Sub HideToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HideToolStripMenuItem.Click
        ' The menu text also stores the visibility state; any other text leaves the form
        ' unchanged.
        If HideToolStripMenuItem.Text = "Hide" Then
            Me.Visible = False
            HideToolStripMenuItem.Text = "Show"
        ElseIf HideToolStripMenuItem.Text = "Show" Then
            Me.Visible = True
            HideToolStripMenuItem.Text = "Hide"
        End If

    End Sub
    Private Sub ExitSketchScreenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitSketchScreenToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub PenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PenToolStripMenuItem.Click
        Me.BackColor = Color.White
        Me.Opacity = 0.5
    End Sub

    Private Sub AboutSketchScreenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutSketchScreenToolStripMenuItem.Click

        My.Forms.control.Show()

    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HelpToolStripMenuItem.Click

        ' ShowDialog blocks this form until Instructions closes.
        Instructions.ShowDialog()

    End Sub

    Private Sub TextToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextToolStripMenuItem.Click
        Notes.Show()
        URTB = Notes.RichTextBox1
    End Sub
End Class
