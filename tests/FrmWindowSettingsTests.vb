Imports Xunit

''' <summary>
''' Each test shows the real dialog modally, reads what it needs from inside the Shown handler,
''' closes it with one of its buttons, and asserts only after ShowDialog has returned.
''' </summary>
Public Class FrmWindowSettingsTests

    ''' <summary>
    ''' These are kept in X, Y, Width, Height order, the same order as Captured and the bounds
    ''' strings, so the joined box texts compare directly with them.
    ''' </summary>
    Private Shared ReadOnly BoxNames As String() = {"Txt_X", "Txt_Y", "Txt_Width", "Txt_Height"}

    ''' <summary>
    ''' Shows the dialog modally, as a caller does, and runs the steps once it is on screen. A
    ''' dialog still open after ten seconds is ended with Abort, so a broken close fails the test.
    ''' </summary>
    Private Shared Function ShowDialogWith(dialog As FrmWindowSettings, steps As Action) As DialogResult
        Using guard As New Timer With {.Interval = 10000}
            ' Tick runs on the thread that runs the modal loop, and setting DialogResult there
            ' closes the dialog, so a hung dialog ends with Abort instead of blocking the run.
            AddHandler guard.Tick, Sub() dialog.DialogResult = DialogResult.Abort
            ' The steps wait for Shown so that the form's bounds and controls are live before they
            ' are read or changed.
            AddHandler dialog.Shown, Sub() steps()
            guard.Start()
            ' ShowDialog blocks until the steps or the guard close the dialog, and the Using then
            ' disposes the timer.
            Return dialog.ShowDialog()
        End Using
    End Function

    Private Shared Function Captured(dialog As FrmWindowSettings) As String
        Return $"{dialog.WindowX} {dialog.WindowY} {dialog.WindowWidth} {dialog.WindowHeight}"
    End Function

    Private Shared Sub Click(dialog As FrmWindowSettings, buttonName As String)
        ' The button is looked up by name among the form's own controls, and PerformClick raises
        ' its Click as a user's click would.
        DirectCast(dialog.Controls(buttonName), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub OpeningShowsTitleAndOwnBoundsInReadOnlyBoxes()
        Using dialog As New FrmWindowSettings()
            ' These locals carry values out of the lambda so that the assertions run after the
            ' modal loop has ended.
            Dim title = "", readOnlyBoxes = 0, boxes = "", bounds = ""
            ShowDialogWith(dialog,
                Sub()
                    title = dialog.Text
                    readOnlyBoxes = BoxNames.Count(Function(name) DirectCast(dialog.Controls(name), TextBox).ReadOnly)
                    boxes = String.Join(" ", BoxNames.Select(Function(name) dialog.Controls(name).Text))
                    bounds = $"{dialog.Left} {dialog.Top} {dialog.Width} {dialog.Height}"
                    ' Without this click ShowDialog would not return until the guard fires.
                    Click(dialog, "Btn_CancelSettings")
                End Sub)
            Assert.Equal("Set Application Location and Size", title)
            Assert.Equal(4, readOnlyBoxes)
            Assert.Equal(bounds, boxes)
        End Using
    End Sub

    <Fact>
    Public Sub MovingAndSizingReportNewBounds()
        Using dialog As New FrmWindowSettings()
            Dim reported = "", boxes = "", captures = ""
            AddHandler dialog.SettingsFormBoundsChanged, Sub(x, y, width, height) reported = $"{x} {y} {width} {height}"
            ShowDialogWith(dialog,
                Sub()
                    dialog.Location = New Point(120, 90)
                    ' The handler keeps only the last report, so after both changes it holds "120
                    ' 90 640 420".
                    dialog.Size = New Size(640, 420)
                    boxes = String.Join(" ", BoxNames.Select(Function(name) dialog.Controls(name).Text))
                    captures = Captured(dialog)
                    Click(dialog, "Btn_CancelSettings")
                End Sub)
            Assert.Equal("120 90 640 420", captures)
            Assert.Equal(captures, boxes)
            Assert.Equal(captures, reported)
        End Using
    End Sub

    <Fact>
    Public Sub SaveClosesWithOkAndBoundsAtThatMoment()
        Using dialog As New FrmWindowSettings()
            Dim result = ShowDialogWith(dialog,
                Sub()
                    dialog.Location = New Point(60, 70)
                    Click(dialog, "Btn_SaveSettings")
                End Sub)
            Assert.Equal(DialogResult.OK, result)
            Assert.False(dialog.Visible)
            ' Width and Height are read from the dialog itself, because only its location was
            ' changed.
            Assert.Equal($"60 70 {dialog.Width} {dialog.Height}", Captured(dialog))
        End Using
    End Sub

    <Fact>
    Public Sub CancelClosesWithCancelAndKeepsLastCapturedBounds()
        Using dialog As New FrmWindowSettings()
            Dim reported = ""
            AddHandler dialog.SettingsFormBoundsChanged, Sub(x, y, width, height) reported = $"{x} {y} {width} {height}"
            Dim result = ShowDialogWith(dialog,
                Sub()
                    dialog.Location = New Point(30, 40)
                    Click(dialog, "Btn_CancelSettings")
                End Sub)
            Assert.Equal(DialogResult.Cancel, result)
            Assert.False(dialog.Visible)
            Assert.Equal($"30 40 {dialog.Width} {dialog.Height}", reported)
            ' Cancel leaves the captured values at the last reported bounds rather than restoring
            ' the opening ones.
            Assert.Equal(reported, Captured(dialog))
        End Using
    End Sub

End Class
