''' <summary>
''' Decides, keystroke by keystroke, whether a character typed at a cursor position may enter a
''' numeric text field, given the text before the keystroke.
''' </summary>
Public Class ClsInputUtils

    Protected Shared Function HasDecimalPoint(ByVal AsFloat As String) As Boolean
        Return (AsFloat.IndexOf("."c) > -1)
    End Function

    Public Shared Function IsAllowedForFloat(ByVal AsCurrent As String, ByVal AcInput As Char, ByVal AiCursorPos As Integer) As Boolean
        If Not IsAllowedForInteger(AsCurrent, AcInput, AiCursorPos) Then
            ' Beyond integer input, a '.' passes only once and only right after a digit: "12" with
            ' the cursor at 2 accepts it, "-" with the cursor at 1 does not.
            If (AcInput <> "."c) OrElse (HasDecimalPoint(AsCurrent)) OrElse (AiCursorPos <= 0) OrElse (Not Char.IsNumber(AsCurrent.ToCharArray()(AiCursorPos - 1))) Then
                Return False
            End If
        End If
        Return True
    End Function

    Public Shared Function IsAllowedForInteger(ByVal AsCurrent As String, ByVal AcInput As Char, ByVal AiCursorPos As Integer) As Boolean
        Dim MinusPos As Integer
        MinusPos = AsCurrent.IndexOf("-"c)
        Return ((Char.IsNumber(AcInput) And (AiCursorPos > MinusPos)) OrElse (AcInput = Chr(8)) OrElse ((AcInput = "-"c) AndAlso (MinusPos = -1) AndAlso (AiCursorPos = 0)))
    End Function

End Class
