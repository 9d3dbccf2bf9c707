''' <summary>
''' Holds one shared lookup that turns a numeric error code into the message text the program shows,
''' keeping no state between calls.
''' </summary>
Public Class ERRORMSG

    ''' <summary>
    ''' Codes 1 to 14 map to Japanese messages shown to the user. Code 7 and any other
    ''' unlisted code return Nothing.
    ''' </summary>
    Public Shared Function InitErrorMsg(ByVal ERMsg As Long) As String
        ' The result is assigned to the function name, and there is no Case Else, so an unmatched
        ' code leaves that return value unset.
        Select Case ERMsg
            Case 1
                InitErrorMsg = "『 yyyy/MM/dd 』形式で入力して下さい。"
            Case 2
                InitErrorMsg = "数値で入力して下さい。"
            Case 3
                InitErrorMsg = "入力内容が不正です。"
            Case 4
                InitErrorMsg = "255文字以内で入力して下さい。"
            Case 5
                InitErrorMsg = "実施日が入力されていません。"
            Case 6
                InitErrorMsg = "登録データがありません。"
            Case 8
                InitErrorMsg = "金額が入力されていません。"
            Case 9
                InitErrorMsg = "必須選択項目です。"
            Case 10
                InitErrorMsg = "年号を確認して下さい。"
            Case 11
                InitErrorMsg = "必須入力項目です。"
            Case 12
                InitErrorMsg = "削除対象となるデータがありません。"
            Case 13
                InitErrorMsg = "施主を入力して下さい。"
            Case 14
                ' This text begins mid-sentence, so it reads correctly only with the name of the
                ' item put in front of it.
                InitErrorMsg = "をインストールできませんでした。"
        End Select
    End Function

End Class
