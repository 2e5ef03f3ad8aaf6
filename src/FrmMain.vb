''' <summary>
''' Main menu window: on load it takes the shared icon and back colour, centres itself on the
''' primary screen's working area and, when G_Language is non-zero, replaces its Japanese texts with
''' English ones. Each button opens one settings dialog modally and disposes it once it closes. The
''' temperature button first raises G_IF_ONDOKOKI_Flag, so the same FrmCHSet opens in its
''' temperature mode.
''' </summary>
Public Class FrmMain

    '**********************************************************************************
    '
    ' メイン画面[FrmMain]
    '
    '**********************************************************************************

    Private Sub FrmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = G_MyIcon
        Me.BackColor = G_FORMCOL_BACK

        Call DoCenterForm(Me)

        ' Load runs after construction, so the texts set here override the ones the form was built
        ' with.
        Call DoSwitchingLanguage()

    End Sub

    Private Sub btnBaseInfSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBaseInfSet.Click

        Using frm As New FrmBaseInfSet
            ' A form shown with ShowDialog is not disposed when it closes, hence the Using.
            frm.ShowDialog(Me)
        End Using

    End Sub

    Private Sub btnCHSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCHSet.Click

        Using frm As New FrmCHSet
            frm.ShowDialog(Me)
        End Using

    End Sub

    Private Sub btnONDOCHSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnONDOCHSet.Click

        ' FrmCHSet_Load が読んでクリアする
        G_IF_ONDOKOKI_Flag = 1

        Using frm As New FrmCHSet
            frm.ShowDialog(Me)
        End Using

    End Sub

    Private Sub btnMasClient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMasClient.Click

        Using frm As New FrmMasClient
            frm.ShowDialog(Me)
        End Using

    End Sub

    Private Sub DoSwitchingLanguage()

        If G_Language = 0 Then
            Return
        End If

        Me.Text = "Main Menu"
        btnBaseInfSet.Text = "Configuration"
        btnCHSet.Text = "SlaveDevice Setting"
        btnONDOCHSet.Text = "Temperature SlaveDevice Setting"
        btnMasClient.Text = "Location Master registration"

    End Sub

End Class
