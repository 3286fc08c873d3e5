Imports System.Windows.Forms
Imports Xunit

Public Class CrapsTests

    ' Pumps the form's messages until its tmrRoll stops; False when it runs past ten seconds.
    Private Shared Function PumpUntilStopped(form As FrmCraps) As Boolean
        ' The deadline bounds the wait, so a timer that never stops fails the test instead of
        ' hanging it.
        Dim deadline = DateTime.Now.AddSeconds(10)
        While form.tmrRoll.Enabled AndAlso DateTime.Now < deadline
            Application.DoEvents()
        End While
        Return Not form.tmrRoll.Enabled
    End Function

    <Fact>
    Public Sub StartOpensTheCrapsWindowAndClosingItEndsTheRun()
        Dim app As New Craps.My.MyApplication()
        Dim shown As Form = Nothing
        Dim closeMainForm As EventHandler =
            Sub()
                ' Idle fires again and again while the loop runs, so the null check makes sure
                ' only the first open form is taken and closed once.
                If shown Is Nothing AndAlso app.OpenForms.Count > 0 Then
                    shown = app.OpenForms(0)
                    shown.Close()
                End If
            End Sub
        AddHandler Application.Idle, closeMainForm
        Try
            ' Run blocks in the message loop until the closed main form ends it.
            app.Run(New String() {})
        Finally
            ' Application.Idle is a Shared event, so the handler is removed even on failure to
            ' keep it from outliving this test.
            RemoveHandler Application.Idle, closeMainForm
        End Try
        Assert.IsType(Of FrmCraps)(shown)
        Assert.Equal("Craps", shown.Text)
        Assert.True(shown.IsDisposed)
    End Sub

    <Fact>
    Public Sub RollTicksTwentyTimesThenLeavesAFaceInEachBox()
        Using form As New FrmCraps()
            form.Show()
            Dim ticks = 0
            AddHandler form.tmrRoll.Tick, Sub() ticks += 1
            form.btnRoll.PerformClick()
            Assert.True(PumpUntilStopped(form))
            Assert.Equal(20, ticks)
            Assert.NotNull(form.picDie1.Image)
            Assert.NotNull(form.picDie2.Image)
        End Using
    End Sub

    <Fact>
    Public Sub RollPressedMidAnimationRestartsTheCount()
        Using form As New FrmCraps()
            form.Show()
            Dim ticks = 0
            AddHandler form.tmrRoll.Tick, Sub() ticks += 1
            form.btnRoll.PerformClick()
            ' The wait also ends if the timer stops early, which then shows up as a wrong count
            ' below.
            While ticks < 10 AndAlso form.tmrRoll.Enabled
                Application.DoEvents()
            End While
            form.btnRoll.PerformClick()
            Assert.True(PumpUntilStopped(form))
            ' 10 ticks before the second click plus a full 20 after it gives 30, so the click
            ' restarts the count rather than adding to it or being ignored.
            Assert.Equal(30, ticks)
        End Using
    End Sub

End Class
