''' <summary>
''' A Roll click starts a timer whose ticks show new random faces on both dice, twenty times, before
''' the timer stops itself; images load from the working directory recorded at form load.
''' </summary>
Public Class FrmCraps
    'My Variables.
    Dim RandomNumber As New Random
    Dim Die1, Die2 As Integer
    Dim MyLocation As String
    Dim FlickerCounter As Integer

#Region "Code"

    Private Sub btnRoll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRoll.Click
        'Enable dice animation.
        tmrRoll.Enabled = True
        ' Resetting here restarts the full twenty ticks, even on a click during a roll.
        FlickerCounter = 0
    End Sub

    Private Sub FrmCraps_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Find the current directory.
        MyLocation = IO.Directory.GetCurrentDirectory()
    End Sub

    Private Sub tmrRoll_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrRoll.Tick
        'Roll dice image.
        'Roll 1.
        Die1 = RandomNumber.Next(1, 7)
        Dim OldImage As Image = picDie1.Image
        ' Next(1, 7) excludes 7, so files Die1.gif to Die6.gif are used.
        picDie1.Image = Image.FromFile(IO.Path.Combine(MyLocation, "Die" & Die1 & ".gif"))
        ' The old image is freed only after its replacement is shown.
        If OldImage IsNot Nothing Then OldImage.Dispose()
        'Roll 2.
        Die2 = RandomNumber.Next(1, 7)
        OldImage = picDie2.Image
        picDie2.Image = Image.FromFile(IO.Path.Combine(MyLocation, "Die" & Die2 & ".gif"))
        If OldImage IsNot Nothing Then OldImage.Dispose()
        'Dice animation effect.
        FlickerCounter += 1
        ' The faces from the twentieth tick stay in Die1 and Die2.
        If FlickerCounter = 20 Then tmrRoll.Enabled = False 'Disable dice animation.
    End Sub
#End Region

End Class
