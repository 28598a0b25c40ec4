Public Class FrmWindowSettings

    Public Property WindowX As Integer
    Public Property WindowY As Integer
    Public Property WindowWidth As Integer
    Public Property WindowHeight As Integer
    Public Property TargetWindowHandle As IntPtr = IntPtr.Zero

    Public Event SettingsFormBoundsChanged(x As Integer, y As Integer, width As Integer, height As Integer)

    Private Sub FrmWindowSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Set Application Location and Size"
        Me.FormBorderStyle = FormBorderStyle.Sizable
        Me.StartPosition = FormStartPosition.CenterScreen
        Txt_X.ReadOnly = True
        Txt_Y.ReadOnly = True
        Txt_Width.ReadOnly = True
        Txt_Height.ReadOnly = True
        UpdateCapturedBounds()
    End Sub

    ''' <summary>
    ''' Both moving and resizing land here, so dragging the dialog reports every intermediate
    ''' position and size, not only the final one.
    ''' </summary>
    Private Sub FrmWindowSettings_BoundsChanged(sender As Object, e As EventArgs) Handles MyBase.LocationChanged, MyBase.Resize
        UpdateCapturedBounds()
    End Sub

    ''' <summary>
    ''' The Nothing check covers bounds changes that arrive before InitializeComponent has created
    ''' the text boxes; the properties are still captured, but no text is set and no event is
    ''' raised.
    ''' </summary>
    Private Sub UpdateCapturedBounds()
        ' Left, Top, Width and Height are the outer bounds, including border and title bar, so the
        ' captured size is larger than the client area.
        WindowX = Me.Left
        WindowY = Me.Top
        WindowWidth = Me.Width
        WindowHeight = Me.Height
        If Txt_X IsNot Nothing Then
            Txt_X.Text = WindowX.ToString()
            Txt_Y.Text = WindowY.ToString()
            Txt_Width.Text = WindowWidth.ToString()
            Txt_Height.Text = WindowHeight.ToString()
            RaiseEvent SettingsFormBoundsChanged(WindowX, WindowY, WindowWidth, WindowHeight)
        End If
    End Sub

    Private Sub Btn_SaveSettings_Click(sender As Object, e As EventArgs) Handles Btn_SaveSettings.Click
        ' Recapturing here makes the saved values match the dialog's bounds at the moment Save is
        ' pressed.
        UpdateCapturedBounds()
        If WindowWidth <= 0 OrElse WindowHeight <= 0 Then
            MessageBox.Show("Invalid window size.")
        Else
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Btn_CancelSettings_Click(sender As Object, e As EventArgs) Handles Btn_CancelSettings.Click
        ' Cancel leaves the properties at the last captured bounds, so callers must check
        ' DialogResult.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
