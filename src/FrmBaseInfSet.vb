''' <summary>
''' Lets the user edit the slave-device count and the power factor held in shared globals. Load
''' fills the two text boxes from those globals. OK validates both values, writes them back, then
''' persists them through the save routines before closing. If validation fails, the form stays open
''' with focus on the bad field. Cancel closes without touching the globals.
''' </summary>
Public Class FrmBaseInfSet

    Const C_ERR_MSG1 As String = "正しい子機数を入れてください。"
    Const C_ERR_MSG2 As String = "正しい力率を入れてください。"
    Const C_ERR_MSG3 As String = "正しい「時」を入れてください。"
    Const C_ERR_MSG4 As String = "正しい「分」を入れてください。"

    Dim pf18 As New Font("MS GOTHIC", 18)

    Private Sub DoInitScreen()

        txtNumKOKI.Text = G_KOKISUU00.ToString
        txtRIKIRITU.Text = G_RIKIRITU.ToString

    End Sub

    Private Function DoGetScreenData() As Integer
        Dim wkNumKOKI As Integer
        Dim wkRIKIRITU As Integer


        ' Val reads the leading number of the text and CInt rounds it. For example, "85.6" becomes
        ' 86, and non-numeric text becomes 0, which the lower-bound checks below reject.
        wkNumKOKI = CInt(Val(txtNumKOKI.Text.Trim))
        wkRIKIRITU = CInt(Val(txtRIKIRITU.Text.Trim))

        'チェック
        If wkNumKOKI < 1 Then
            MsgBox(C_ERR_MSG1, MsgBoxStyle.Exclamation, Me.Text)
            txtNumKOKI.Focus()
            Return -1
        End If

        ' The accepted slave count is 1 to 89; each failing check returns its own negative code so
        ' the caller only tests for nonzero.
        If wkNumKOKI > 89 Then
            MsgBox(C_ERR_MSG1, MsgBoxStyle.Exclamation, Me.Text)
            txtNumKOKI.Focus()
            Return -2
        End If

        If wkRIKIRITU < 1 Then
            MsgBox(C_ERR_MSG2, MsgBoxStyle.Exclamation, Me.Text)
            txtRIKIRITU.Focus()
            Return -3
        End If

        ' A power factor is at most 100 %.
        If wkRIKIRITU > 100 Then
            MsgBox(C_ERR_MSG2, MsgBoxStyle.Exclamation, Me.Text)
            txtRIKIRITU.Focus()
            Return -4
        End If


        ' Globals are written only after every check has passed, so a rejected entry leaves the
        ' previous settings intact.
        G_KOKISUU00 = wkNumKOKI
        G_RIKIRITU = wkRIKIRITU
        ' The percentage becomes a fraction, e.g. 85 gives 0.85.
        G_PowerRate = G_RIKIRITU / 100

        Return 0

    End Function

    Private Sub FrmBaseInfSet_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub FrmBaseInfSet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = G_MyIcon

        Me.BackColor = G_FORMCOL_BACK
        pnlMain.BackColor = G_PNLMAINCOL_BACK


        Call DoCenterForm(Me)

        Call DoSwitchingLanguage()

        Call DoInitScreen()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim ret As Integer

        ret = DoGetScreenData()
        If ret <> 0 Then
            Return
        End If

        ' Saving runs only after DoGetScreenData has updated the globals, so it persists the newly
        ' entered values.
        Call DoSaveNumKOKI()
        Call DoSaveRIKIRITU()

        Me.Close()

    End Sub

    Private Sub DoSwitchingLanguage()
        ' Language 0 keeps the designer's Japanese text; any other value switches to English
        ' labels with the larger font.
        If G_Language = 0 Then
            Return
        End If

        Me.Text = "Configuration"

        lbl01.Text = "Number of SlaveDevice"

        lbl02.Text = "Power factor"

        btnCancel.Text = "Exit"
        btnOK.Text = "Submit"

        lbl01.Font = pf18
        lbl02.Font = pf18


    End Sub

End Class
