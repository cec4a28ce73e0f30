Imports Xunit

Public Class Ex0407Tests

    <Fact>
    Public Sub LoadClassifiesTheTypedCharacter()
        ' Each typed character gets a fresh form whose Load asks once. The Nothing answer presses
        ' the message box's first button, and that box's text is collected.
        Dim messages = {"A", "b", "3", "4", "12", "#"}.SelectMany(
            Function(typed) Ui.Answer(Sub()
                                          Using form As New ex0407.Form1()
                                              form.Show()
                                          End Using
                                      End Sub, typed, Nothing))
        ' Expected, in order: an upper-case letter, a lower-case letter, an odd digit, an even
        ' digit, "12" out of range, and "#" as neither a letter nor a digit.
        Assert.Equal({"你输入的是大写英文字母'A'.", "你输入的是小写英文字母'b'.", "3是一个奇数.", "4是一个偶数.",
                      "你输入的数字超出了所允许的范围.", "你没有输入英文字母或数字"}, messages)
    End Sub
End Class
