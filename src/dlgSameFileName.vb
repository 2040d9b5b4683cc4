Public Class dlgSameFileName

    ''' <summary>
    ''' set_language does not caption this dialog, so it takes its texts from caption() and
    ''' message() itself.
    ''' </summary>
    Private Sub dlgSameFileName_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = message(1)
        btnNo.Text = caption(43)
        btnOverwrite.Text = caption(44)
        btnOverwriteAll.Text = caption(45)
        btnCancel.Text = caption(46)
    End Sub

    ''' <summary>
    ''' Reports the answer through sameFileNameAnswer as main_process numbers it: 1 いいえ, 2 上書き,
    ''' 3 すべて上書き, 4 キャンセル.
    ''' </summary>
    Private Sub btnAnswer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click, btnOverwrite.Click, btnOverwriteAll.Click, btnCancel.Click
        If sender Is btnNo Then
            sameFileNameAnswer = 1
        ElseIf sender Is btnOverwrite Then
            sameFileNameAnswer = 2
        ElseIf sender Is btnOverwriteAll Then
            sameFileNameAnswer = 3
        Else
            sameFileNameAnswer = 4
        End If
        Me.Close()
    End Sub
End Class
