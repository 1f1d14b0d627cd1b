<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Me.lblTaunt = New System.Windows.Forms.Label()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.cmdBackground = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.imgSource = New System.Windows.Forms.PictureBox()
        Me.imgProjectile = New System.Windows.Forms.PictureBox()
        Me.imgTarget = New System.Windows.Forms.PictureBox()
        Me.sldVelocity = New System.Windows.Forms.TrackBar()
        Me.cmdThrow = New System.Windows.Forms.Button()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'lblTaunt
        '
        Me.lblTaunt.Location = New System.Drawing.Point(12, 65)
        Me.lblTaunt.Name = "lblTaunt"
        Me.lblTaunt.Size = New System.Drawing.Size(560, 23)
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(600, 17)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(170, 23)
        '
        'cmdBackground
        '
        Me.cmdBackground.Location = New System.Drawing.Point(500, 12)
        Me.cmdBackground.Name = "cmdBackground"
        Me.cmdBackground.Size = New System.Drawing.Size(85, 23)
        Me.cmdBackground.Text = "Background"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 23)
        Me.Label1.Text = "Velocity"
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(415, 12)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Text = "New"
        '
        'imgSource
        '
        Me.imgSource.BackColor = System.Drawing.Color.SteelBlue
        Me.imgSource.Location = New System.Drawing.Point(12, 100)
        Me.imgSource.Name = "imgSource"
        Me.imgSource.Size = New System.Drawing.Size(40, 60)
        '
        'imgProjectile
        '
        Me.imgProjectile.BackColor = System.Drawing.Color.Black
        Me.imgProjectile.Location = New System.Drawing.Point(56, 100)
        Me.imgProjectile.Name = "imgProjectile"
        Me.imgProjectile.Size = New System.Drawing.Size(16, 16)
        '
        'imgTarget
        '
        Me.imgTarget.Location = New System.Drawing.Point(400, 400)
        Me.imgTarget.Name = "imgTarget"
        Me.imgTarget.Size = New System.Drawing.Size(50, 50)
        '
        'sldVelocity
        '
        Me.sldVelocity.Location = New System.Drawing.Point(70, 12)
        Me.sldVelocity.Maximum = 500
        Me.sldVelocity.Name = "sldVelocity"
        Me.sldVelocity.Size = New System.Drawing.Size(250, 45)
        Me.sldVelocity.TickFrequency = 25
        '
        'cmdThrow
        '
        Me.cmdThrow.Location = New System.Drawing.Point(330, 12)
        Me.cmdThrow.Name = "cmdThrow"
        Me.cmdThrow.Text = "Throw"
        '
        'Timer
        '
        Me.Timer.Interval = 33
        '
        'frmMain
        '
        Me.Size = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.imgProjectile)
        Me.Controls.Add(Me.imgTarget)
        Me.Controls.Add(Me.imgSource)
        Me.Controls.Add(Me.lblTaunt)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.cmdBackground)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.cmdThrow)
        Me.Controls.Add(Me.sldVelocity)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmMain"
        Me.Text = "Lab6"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblTaunt As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents cmdBackground As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents imgSource As System.Windows.Forms.PictureBox
    Friend WithEvents imgProjectile As System.Windows.Forms.PictureBox
    Friend WithEvents imgTarget As System.Windows.Forms.PictureBox
    Friend WithEvents sldVelocity As System.Windows.Forms.TrackBar
    Friend WithEvents cmdThrow As System.Windows.Forms.Button
    Friend WithEvents Timer As System.Windows.Forms.Timer
End Class
