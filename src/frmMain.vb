Partial Public Class frmMain

    Declare Sub PlaySound Lib "winmm.dll" Alias "sndPlaySoundA" ( _
        ByVal lpszSoundName As String, Optional ByVal uFlags As Integer = 1)

    Const G As Single = 9.8

    Dim t As Single
    Dim NumberOfAttempts As Byte    ' Keeps track of how many attempts you've made for the round
    Dim pntInitialProjectile As Point   ' where the projectile initially appears
    Dim pntProjectile As Point          ' where the projectile is (dynamically changing)
    Dim pntTarget As Point              ' where the target is

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ' Just have to initialize everything for the first time
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load

        Randomize() ' Turns on Rnd
        ' Saved once, so every throw restarts from the designer position.
        pntInitialProjectile = imgProjectile.Location
        imgProjectile.Hide()
        imgTarget.Hide()
        ' Throw stays disabled until New has placed a target.
        cmdThrow.Enabled = False

    End Sub

    ''' <summary>
    ''' A hit means both coordinates lie within 30 pixels of the target's. A miss is counted only
    ''' once the projectile drops below the form height. Either way the timer stops, so each throw
    ''' is judged once.
    ''' </summary>
    Public Function AmIaWinner() As Boolean
    ' This function determines whether or not the projectile hit the target.
    ' If the projectile (which falls under the effects of gravity) is resting
    '   on the target, then the game is over and appropriate messages are
    '   displayed and the appropriate sounds are played.
        If (Math.Abs(pntTarget.X - pntProjectile.X) < 30) And _
           (Math.Abs(pntTarget.Y - pntProjectile.Y) < 30) Then

            ' hide the projectile
            imgProjectile.Hide()
            ' stop the timer
            Timer.Stop()
            ' display the sliced graphic image
            If Not imgTarget.Image Is Nothing Then imgTarget.Image.Dispose()
            imgTarget.Image = Image.FromFile("sliced.gif")
            ' change the status to winner
            lblStatus.Text = "Winner!"
            ' play a sound effect
            ' CInt rounds 1 + 3 * Rnd(), which lies from 1 up to but below 4, so files 1 to 4 are
            ' picked, with 1 and 4 half as often as 2 and 3.
            PlaySound("win" & CInt(1 + 3 * Rnd()) & ".wav")

        ElseIf pntProjectile.Y > Me.Height Then
        ' The projectile has gone past the bottm of the screen and hasn't
        ' hit the target.

            ' increment the number of attempts that the player has made
            NumberOfAttempts += 1
            ' Stop the timer (the projectile is done going)
            Timer.Stop()
            ' This select statement determines what taunt appears based on
            '   the number of misses the user has made to this target.
            Select Case NumberOfAttempts
                Case 1
                    lblTaunt.Text = "Umm, yeah, and you call yourself the Projectile Warrior?"
                Case 2
                    lblTaunt.Text = "Was that your practice throw?"
                Case 3
                    lblTaunt.Text = "Ugh, do I have to do this myself?"
                ' The fourth miss ends the round: Throw waits for New, which resets the count.
                Case Else
                    lblTaunt.Text = "*click*"
                    cmdThrow.Enabled = False
                    If Not imgTarget.Image Is Nothing Then imgTarget.Image.Dispose()
                    imgTarget.Image = Image.FromFile("shootself.gif")
                    lblStatus.Text = "Loser!"
                    PlaySound("lose" & CInt(1 + 3 * Rnd()) & ".wav")
            End Select

        End If

    End Function

    ''' <summary>
    ''' Sideways step per tick is slider value × 0.033, e.g. 100 gives 3.3, stored as 3 pixels.
    ''' </summary>
    Public Sub MoveTheBall()
    ' Move the ball based on Newton's laws of projectile motion.

        imgProjectile.Left += sldVelocity.Value * 0.033
        ' The drop is added each tick and rounded to whole pixels. At t = 0.033 it is about 0.005,
        ' so the fall only shows from about t = 0.32.
        imgProjectile.Top += G / 2 * t ^ 2
        pntProjectile = imgProjectile.Location

    End Sub

    ' Set everything up for a new target
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cmdNew.Click
        NumberOfAttempts = 0
        imgProjectile.Hide()
        lblStatus.Text = ""
        lblTaunt.Text = ""
        ' Rnd() is below 1, so the left edge lands from 50 to about width − 50, e.g. 50 to 750 on
        ' an 800-pixel form.
        imgTarget.Left = 50 + (Form.ActiveForm.Width - 100) * Rnd()

        If Not imgTarget.Image Is Nothing Then imgTarget.Image.Dispose()
        imgTarget.Image = Image.FromFile("badguy.gif")
        imgTarget.Show()
        ' Read after placement because the hit test compares against it.
        pntTarget = imgTarget.Location
        cmdThrow.Enabled = True

    End Sub

    Private Sub cmdThrow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cmdThrow.Click

        ' reset the time
        t = 0
        ' position the ball in the initial position
        imgProjectile.Location = pntInitialProjectile
        ' start the timer
        Timer.Start()
        ' show the projectile
        imgProjectile.Show()
        ' play a sound effect
        PlaySound("throw" & CInt(1 + 3 * Rnd()) & ".wav")

    End Sub

    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Timer.Tick
        ' Advanced before moving, since the drop uses the new t.
        t += 0.033
        MoveTheBall()
        ' Check for a winner
        AmIaWinner()

    End Sub

    Private Sub cmdBackground_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cmdBackground.Click
        If Not Form.ActiveForm.BackgroundImage Is Nothing Then Form.ActiveForm.BackgroundImage.Dispose()
        Form.ActiveForm.BackgroundImage = Image.FromFile("back.bmp")
    End Sub

End Class
