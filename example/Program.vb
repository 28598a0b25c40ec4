Module Program

    ''' <summary>
    ''' Does the caller's part: shows the dialog, prints its bounds as they change, then prints the
    ''' result and the captured bounds.
    ''' </summary>
    Sub Main()
        Using dialog As New FrmWindowSettings()
            AddHandler dialog.SettingsFormBoundsChanged,
                Sub(x, y, width, height) Console.WriteLine($"Bounds changed: X={x} Y={y} Width={width} Height={height}")
            Dim result = dialog.ShowDialog()
            Console.WriteLine($"{result}: X={dialog.WindowX} Y={dialog.WindowY} Width={dialog.WindowWidth} Height={dialog.WindowHeight}")
        End Using
    End Sub

End Module
