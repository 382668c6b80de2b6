Public Module mdlInputValidate

    ''' <summary>
    ''' Lets a number with decimals into a TextBox (sender): digits and control keys such as
    ''' Backspace pass, and "." only while the box holds none. Every other key is marked handled.
    ''' </summary>
    Public Sub pInputValidateFloat(ByVal e As KeyPressEventArgs, ByVal sender As Object)
        If (Char.IsControl(e.KeyChar) OrElse (e.KeyChar >= "0"c AndAlso e.KeyChar <= "9"c)) Then Return
        If (e.KeyChar = "."c AndAlso Not CType(sender, TextBox).Text.Contains(".")) Then Return

        e.Handled = True
    End Sub

End Module
