''' <summary>
''' Edits one location name, kept in slot 1 of the shared G_ClientName array. On load, the text box
''' is filled from that slot, and the icon and colours are taken from shared globals. Captions
''' switch to English when G_Language is nonzero. Submit trims the entered text, stores it in slot 1
''' and calls DoSetClient with that number before closing. The list routines show entries as
''' "NN:name" and read the slot number back from the first two characters.
''' </summary>
Public Class FrmMasClient
    
    '**********************************************************************************
    '
    ' ロケーション名設定[FrmMasClient]
    '
    '**********************************************************************************

    '----------------------------------------------------------------------------------
    '
    ' ロケーション名リスト初期化
    '
    '----------------------------------------------------------------------------------
    Private Sub DoInitListClient()

        Dim I As Integer

        lstClient.Items.Clear()
        lstClient.Items.Add("新規登録..")

        ' The loop covers only slot 1, so the list holds at most the new-entry item plus one name.
        For I = 1 To 1
            If G_ClientName(I) <> "" Then
                ' Format with "00" turns 1 into "01", giving "01:name"; the selection handler
                ' parses those two digits back.
                lstClient.Items.Add(Format(I, "00") & ":" & G_ClientName(I))
            End If
        Next

        ' Setting index 0 raises SelectedIndexChanged, which clears both text boxes for a new
        ' entry.
        lstClient.SelectedIndex = 0

    End Sub

    Private Sub FrmMasClient_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        txtClientName.Text = G_ClientName(1)

        Me.Icon = G_MyIcon
        Me.BackColor = G_bBackColor
        lbl01.ForeColor = G_bForeColor

        Call DoSwitchingLanguage()
    End Sub

    '----------------------------------------------------------------------------------
    '
    ' 登録ボタンのクリック
    '
    '----------------------------------------------------------------------------------
    Private Sub CmdSubmit_Click(sender As Object, e As EventArgs) Handles CmdSubmit.Click

        Dim strTxt As String, No As Integer

        No = 1

        strTxt = Trim(txtClientName.Text)

        If No > 99 Or No < 1 Then
            MsgBox("ロケーション番号は１～９９までの数値を入力してください", MsgBoxStyle.Exclamation, Text)
            Me.Close()
            Exit Sub
        End If

        ' The shared slot is updated before DoSetClient is called with the same number.
        G_ClientName(No) = strTxt

        '現在のモードに該当するファイルへ書き込み
        DoSetClient(No)

        Me.Close()

    End Sub

    '----------------------------------------------------------------------------------
    '
    ' 戻るボタンのクリック
    '
    '----------------------------------------------------------------------------------
    Private Sub CmdExit_Click(sender As Object, e As EventArgs) Handles CmdExit.Click

        Me.Close()

    End Sub

    '----------------------------------------------------------------------------------
    '
    ' リストボックス選択処理
    '
    '----------------------------------------------------------------------------------
    Private Sub lstClient_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstClient.SelectedIndexChanged
        Dim No As Integer

        If lstClient.SelectedIndex = 0 Then
            'SelectedIndex が 0 (新規登録の場合) Textbox クリア
            txtClientNo.Text = ""
            txtClientName.Text = ""

        Else
            ' For "01:Tokyo", Mid takes "01", Val gives 1, and slot 1's name is shown.
            No = CInt(Val(Mid(lstClient.SelectedItem.ToString, 1, 2)))

            txtClientNo.Text = Format(No, "")
            txtClientName.Text = G_ClientName(No)

        End If
    End Sub

    '----------------------------------------------------------------------------------
    '
    ' 言語切替処理
    '
    '----------------------------------------------------------------------------------
    Private Sub DoSwitchingLanguage()

        ' A value of 0 keeps the designer's Japanese captions; any other value applies the English
        ' ones.
        If G_Language = 0 Then Exit Sub

        Me.Text = "Location Master registration"
        lbl01.Text = "Location Name"
        CmdExit.Text = "Exit"
        CmdSubmit.Text = "Submit"

    End Sub

End Class
