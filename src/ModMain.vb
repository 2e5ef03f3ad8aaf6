''' <summary>
''' Shared state and helpers for every form: settings live in public globals, which Main fills from
''' a KEY=VALUE UTF-8 file before the main menu opens. Forms read and change the globals, then call
''' a DoSave or DoSetClient routine, which writes only its own keys through DoWriteKey. DoReadKey
''' and DoWriteKey reopen the whole file on each call, and a missing file or key yields the
''' hard-coded default.
''' </summary>
Module ModMain

    '**********************************************************************************
    '
    ' 共通変数・共通処理
    '
    '**********************************************************************************

    ' アイコン (絵のファイルは無いので標準アイコン)
    Public G_MyIcon As Icon = SystemIcons.Application

    ' 画面色
    Public G_bBackColor As Color = Color.FromArgb(64, 0, 0)
    Public G_bForeColor As Color = Color.White
    Public G_FORMCOL_BACK As Color = Color.FromArgb(64, 0, 0)
    Public G_PNLMAINCOL_BACK As Color = Color.FromArgb(64, 64, 64)

    ' 0 = 日本語, それ以外 = English
    Public G_Language As Integer

    ' ロケーション名 (1～99)
    Public G_ClientName(99) As String

    ' 子機数, 力率[%], 力率
    Public G_KOKISUU00 As Integer
    Public G_RIKIRITU As Integer
    Public G_PowerRate As Double

    ' 子機有無セットが表示する子機数 (G_KOKISUU00 と同じ値)
    Public G_NumKOKI As Integer

    ' 子機名, 子機有無, 温度子機有無 (1～89)
    Public G_ChName(89) As String
    ''' <summary>
    ''' Slot n belongs to channel n (1 to 89); slot 0 is never read or written in this module.
    ''' </summary>
    Public G_KOKI_ExistFlag(89) As Integer
    Public G_ONDOKOKI_ExistFlag(89) As Integer

    ' 1 のとき FrmCHSet を温度子機モードで開く
    Public G_IF_ONDOKOKI_Flag As Integer

    ' 設定ファイル (KEY=VALUE, UTF-8)
    Public G_SettingFile As String = IO.Path.Combine(Application.StartupPath, "LORRONEX.cfg")

    '----------------------------------------------------------------------------------
    '
    ' 起動
    '
    '----------------------------------------------------------------------------------
    Public Sub Main()

        ' Settings must be in the globals before FrmMain and its dialogs run their Load handlers.
        Call DoLoadSetting()

        Application.Run(New FrmMain)

    End Sub

    '----------------------------------------------------------------------------------
    '
    ' 画面を中央に表示
    '
    '----------------------------------------------------------------------------------
    Public Sub DoCenterForm(ByVal frm As Form)
        Dim wa As Rectangle = Screen.PrimaryScreen.WorkingArea

        ' Manual stops Windows from replacing the Location set below when the form is shown.
        frm.StartPosition = FormStartPosition.Manual
        ' Integer division centres the form: a 1920×1040 working area at (0,0) and an 800×600 form
        ' give (560, 220).
        frm.Location = New Point(wa.Left + (wa.Width - frm.Width) \ 2, wa.Top + (wa.Height - frm.Height) \ 2)

    End Sub

    '----------------------------------------------------------------------------------
    '
    ' 設定ファイル読込
    '
    '----------------------------------------------------------------------------------
    Public Sub DoLoadSetting()
        Dim mi As Integer

        ' Val reads only a leading number and gives 0 for text without one, so a garbled value
        ' loads as 0 rather than raising an error.
        G_KOKISUU00 = CInt(Val(DoReadKey("KOKISUU00", "10")))
        G_NumKOKI = G_KOKISUU00
        G_RIKIRITU = CInt(Val(DoReadKey("RIKIRITU", "92")))
        G_PowerRate = G_RIKIRITU / 100
        G_Language = CInt(Val(DoReadKey("LANGUAGE", "0")))

        For mi = 1 To 89
            ' Keys are padded to two digits (KOKI_EXISTFLAG_07), and each lookup reads the whole
            ' file again, so one load reads it 369 times.
            G_KOKI_ExistFlag(mi) = CInt(Val(DoReadKey("KOKI_EXISTFLAG_" & mi.ToString("00"), "0")))
            G_ONDOKOKI_ExistFlag(mi) = CInt(Val(DoReadKey("ONDOKOKI_EXISTFLAG_" & mi.ToString("00"), "0")))
            G_ChName(mi) = DoReadKey("CHNAME_" & mi.ToString("00"), "")
        Next

        For mi = 1 To 99
            G_ClientName(mi) = DoReadKey("CLIENTNAME_" & mi.ToString("00"), "")
        Next

    End Sub

    '----------------------------------------------------------------------------------
    '
    ' 設定ファイル書込
    '
    '----------------------------------------------------------------------------------
    Public Sub DoSetClient(ByVal No As Integer)
        Call DoWriteKey("CLIENTNAME_" & No.ToString("00"), G_ClientName(No))
    End Sub

    Public Sub DoSaveNumKOKI()
        ' Keeps the count that FrmCHSet lists in step without a reload.
        G_NumKOKI = G_KOKISUU00
        Call DoWriteKey("KOKISUU00", G_KOKISUU00.ToString)
    End Sub

    Public Sub DoSaveRIKIRITU()
        Call DoWriteKey("RIKIRITU", G_RIKIRITU.ToString)
    End Sub

    Public Sub DoSaveKOKIExistFlag()
        Dim mi As Integer

        For mi = 1 To 89
            Call DoWriteKey("KOKI_EXISTFLAG_" & mi.ToString("00"), G_KOKI_ExistFlag(mi).ToString)
        Next
    End Sub

    Public Sub DoSaveONDOKOKIExistFlag()
        Dim mi As Integer

        For mi = 1 To 89
            Call DoWriteKey("ONDOKOKI_EXISTFLAG_" & mi.ToString("00"), G_ONDOKOKI_ExistFlag(mi).ToString)
        Next
    End Sub

    ' キーの値を返す (ファイルかキーが無ければ既定値)
    Private Function DoReadKey(ByVal key As String, ByVal def As String) As String

        If Not IO.File.Exists(G_SettingFile) Then Return def

        For Each wkLine As String In IO.File.ReadAllLines(G_SettingFile, Text.Encoding.UTF8)
            ' The '=' in the prefix stops a key from matching a longer one that starts the same
            ' way; the value is all the text after that first '='.
            If wkLine.StartsWith(key & "=") Then Return wkLine.Substring(key.Length + 1)
        Next

        Return def

    End Function

    ' キーの行だけを書き換え、他の行はそのまま残す
    Private Sub DoWriteKey(ByVal key As String, ByVal value As String)
        Dim wkLines As New Collections.Generic.List(Of String)
        Dim mi As Integer

        If IO.File.Exists(G_SettingFile) Then wkLines.AddRange(IO.File.ReadAllLines(G_SettingFile, Text.Encoding.UTF8))

        ' Only the first KEY= line is replaced; a new key is appended, and every other line keeps
        ' its text and order.
        mi = wkLines.FindIndex(Function(s) s.StartsWith(key & "="))
        If mi < 0 Then
            wkLines.Add(key & "=" & value)
        Else
            wkLines(mi) = key & "=" & value
        End If

        ' Rewrites the whole file, creating it if absent, as UTF-8 without a byte order mark.
        IO.File.WriteAllLines(G_SettingFile, wkLines, New Text.UTF8Encoding(False))

    End Sub

End Module
