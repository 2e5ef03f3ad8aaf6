''' <summary>
''' Edits per-channel presence flags for either the normal slave devices or the temperature slave
''' devices, chosen by a global mode flag read once at load. Each channel 1..G_NumKOKI becomes one
''' checked-list item, checked from the matching flag array. OK requires at least one checked
''' channel, writes 1 or 0 into the selected array and saves that array. The check-all buttons and
''' Cancel change only the list, never the flags.
''' </summary>
Public Class FrmCHSet


    ''' <summary>
    ''' 0 selects G_KOKI_ExistFlag, any other value selects G_ONDOKOKI_ExistFlag, for the whole life
    ''' of the form.
    ''' </summary>
    Dim Loc_ONDOKOKI_Flag As Integer = 0

    Dim Loc_MyTitle_NORMAL As String = "子機有無セット"
    Dim Loc_MyTitle_ONDOKOKI As String = "温度子機有無セット"

    Private Sub DoInitScreen()


        Dim mi As Integer

        For mi = 1 To G_NumKOKI
            ' Channel 3 named "A" appears as "03.A". Item mi-1 holds channel mi, which every later
            ' index relies on.
            lstCH.Items.Add(mi.ToString("00") _
                            & "." _
                            & G_ChName(mi))

        Next

        Call DoDispScreen()

    End Sub


    Private Sub DoDispScreen()
        Dim mi As Integer

        For mi = 1 To G_NumKOKI
            If Loc_ONDOKOKI_Flag = 0 Then
                If G_KOKI_ExistFlag(mi) <> 0 Then
                    ' The list is zero-based while the flag arrays are indexed from 1, hence mi -
                    ' 1.
                    lstCH.SetItemChecked(mi - 1, True)
                Else
                    lstCH.SetItemChecked(mi - 1, False)
                End If
            Else
                If G_ONDOKOKI_ExistFlag(mi) <> 0 Then
                    lstCH.SetItemChecked(mi - 1, True)
                Else
                    lstCH.SetItemChecked(mi - 1, False)
                End If
            End If


        Next

    End Sub

    Private Function DoGetScreen() As Integer
        Dim mi As Integer

        Dim wkFlag As Boolean
        Dim wkExistCount As Integer = 0

        For mi = 1 To G_NumKOKI
            wkFlag = lstCH.GetItemChecked(mi - 1)
            If wkFlag = True Then
                wkExistCount += 1
            End If
        Next

        ' Counting before any write means a rejected submission leaves both flag arrays unchanged.
        If wkExistCount < 1 Then
            MsgBox("少なくとも１CHを指定してくだささい。", MsgBoxStyle.OkOnly, Me.Text)
            btnCheckALOn.Focus()
            Return -2
        End If

        ' Each channel is stored as exactly 1 or 0, whatever nonzero value it held before.
        For mi = 1 To G_NumKOKI

            wkFlag = lstCH.GetItemChecked(mi - 1)

            If Loc_ONDOKOKI_Flag = 0 Then
                If wkFlag = True Then
                    G_KOKI_ExistFlag(mi) = 1
                Else
                    G_KOKI_ExistFlag(mi) = 0
                End If

            Else

                If wkFlag = True Then
                    G_ONDOKOKI_ExistFlag(mi) = 1
                Else
                    G_ONDOKOKI_ExistFlag(mi) = 0
                End If

            End If

        Next

        Return 0

    End Function

    Private Sub FrmCHSet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = G_MyIcon

        Call DoCenterForm(Me)

        Call DoSwitchingLanguage()

        ' Clearing the global after copying it means a later opening shows normal mode unless the
        ' caller sets the flag again first.
        Loc_ONDOKOKI_Flag = G_IF_ONDOKOKI_Flag
        G_IF_ONDOKOKI_Flag = 0

        Call DoInitScreen()

        ' This runs after DoSwitchingLanguage because that routine replaces the title strings;
        ' setting Me.Text earlier would show the Japanese title.
        If Loc_ONDOKOKI_Flag = 0 Then
            Me.Text = Loc_MyTitle_NORMAL
        Else
            Me.Text = Loc_MyTitle_ONDOKOKI
        End If

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim ret As Integer

        ret = DoGetScreen()

        If ret <> 0 Then
            Return
        End If

        If Loc_ONDOKOKI_Flag = 0 Then
            Call DoSaveKOKIExistFlag()
        Else
            Call DoSaveONDOKOKIExistFlag()

        End If

        Me.Close()

    End Sub

    Private Sub btnCheckALOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckALOff.Click

        Dim mi As Integer


        For mi = 1 To G_NumKOKI
            lstCH.SetItemChecked(mi - 1, False)
        Next

    End Sub

    Private Sub btnCheckALOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckALOn.Click

        Dim mi As Integer

        For mi = 1 To G_NumKOKI
            lstCH.SetItemChecked(mi - 1, True)
        Next


    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

    Private Sub DoSwitchingLanguage()

        If G_Language = 0 Then
            Return
        End If

        Loc_MyTitle_NORMAL = "SlaveDevive Setting"
        Loc_MyTitle_ONDOKOKI = "Temperature SlaveDevice Setting"
        btnCheckALOff.Text = "All Check Off"

        btnCheckALOn.Text = "All Check On"

        btnCancel.Text = "Exit"
        btnOK.Text = "OK"

    End Sub

End Class
