''' <summary>
''' Tests frmMain by clicking its buttons and checking what it shows afterwards. Start shows the
''' form and waits until it is active. ThrowAt sets the slider, clicks Throw and keeps pumping
''' messages while the form's Timer runs, so each throw is judged before the test checks anything.
''' Shows tells which picture is displayed by comparing one pixel. Each test disposes its form
''' through Using.
''' </summary>
Public Class frmMainTests

    ' Shows the form as the program does and pumps messages until it is the active form.
    Private Shared Function Start() As frmMain
        Dim frm As New frmMain()
        frm.Show()
        Dim until As Date = Date.Now.AddSeconds(10)
        ' The 10-second limit keeps a form that never becomes active from hanging the run, and the
        ' form is returned either way.
        While Form.ActiveForm IsNot frm AndAlso Date.Now < until
            Application.DoEvents()
        End While
        Return frm
    End Function

    ' Throws at the slider value and pumps messages, with the real Timer, until the throw is judged.
    Private Shared Sub ThrowAt(frm As frmMain, value As Integer)
        frm.sldVelocity.Value = value
        frm.cmdThrow.PerformClick()
        Dim until As Date = Date.Now.AddSeconds(20)
        ' The loop ends once the Timer turns itself off, which is when the throw has been judged,
        ' or after 20 seconds; Sleep(1) stops the wait from spinning the CPU.
        While frm.Timer.Enabled AndAlso Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(1)
        End While
    End Sub

    ' A slider value that misses: straight down when the target is far right, else far past it.
    Private Shared Sub Miss(frm As frmMain)
        ThrowAt(frm, If(frm.imgTarget.Left > 300, 0, 500))
    End Sub

    Private Shared Function Shows(img As Image, file As String) As Boolean
        ' Only the pixel at (0, 0) is compared, so two images that share that pixel count as the
        ' same. The file name is resolved against the working directory.
        Return CType(img, Bitmap).GetPixel(0, 0).ToArgb() = CType(Image.FromFile(file), Bitmap).GetPixel(0, 0).ToArgb()
    End Function

    <Fact>
    Public Sub Start_HidesProjectileAndTarget_AndThrowWaitsForNew()
        Using frm = Start()
            Assert.False(frm.imgProjectile.Visible)
            Assert.False(frm.imgTarget.Visible)
            Assert.False(frm.cmdThrow.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub New_PlacesTargetAndEnablesThrow()
        Using frm = Start()
            frm.cmdNew.PerformClick()
            Assert.True(frm.imgTarget.Visible)
            Assert.InRange(frm.imgTarget.Left, 50, frm.Width - 50)
            Assert.True(Shows(frm.imgTarget.Image, "badguy.gif"))
            Assert.True(frm.cmdThrow.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Background_SetsFormBackgroundImage()
        Using frm = Start()
            frm.cmdBackground.PerformClick()
            Assert.True(Shows(frm.BackgroundImage, "back.bmp"))
        End Using
    End Sub

    <Fact>
    Public Sub Throw_AtTarget_Wins()
        Using frm = Start()
            frm.cmdNew.PerformClick()
            ' The projectile falls to the target's height in about 54 ticks of 0.033 s.
            ThrowAt(frm, Math.Max(0, CInt((frm.imgTarget.Left - frm.imgProjectile.Left) / (54 * 0.033))))
            Assert.Equal("Winner!", frm.lblStatus.Text)
            Assert.True(Shows(frm.imgTarget.Image, "sliced.gif"))
            Assert.False(frm.imgProjectile.Visible)
            Assert.False(frm.Timer.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Misses_TauntInOrder_FourthLoses_NewStartsOver()
        Using frm = Start()
            frm.cmdNew.PerformClick()
            Dim taunts As New List(Of String)
            For i = 1 To 4
                Miss(frm)
                taunts.Add(frm.lblTaunt.Text)
            Next
            Assert.Equal({"Umm, yeah, and you call yourself the Projectile Warrior?", "Was that your practice throw?",
                          "Ugh, do I have to do this myself?", "*click*"}, taunts)
            Assert.Equal("Loser!", frm.lblStatus.Text)
            Assert.True(Shows(frm.imgTarget.Image, "shootself.gif"))

            ' New must clear both labels and restart the taunt order, so the next miss gives the
            ' first taunt again.
            frm.cmdNew.PerformClick()
            Assert.Equal("", frm.lblStatus.Text)
            Assert.Equal("", frm.lblTaunt.Text)
            Miss(frm)
            Assert.Equal("Umm, yeah, and you call yourself the Projectile Warrior?", frm.lblTaunt.Text)
        End Using
    End Sub

End Class
