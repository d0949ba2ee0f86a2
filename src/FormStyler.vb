Module FormStyler

    ''' <summary>
    ''' Places the form in the middle of the screen it is on.
    ''' </summary>
    Public Sub CenterToScreen(ByVal form As Form)
        Dim area As Rectangle = Screen.FromControl(form).WorkingArea
        form.Location = New Point(area.Left + (area.Width - form.Width) \ 2, area.Top + (area.Height - form.Height) \ 2)
    End Sub
End Module
