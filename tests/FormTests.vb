' Each test runs the forms as FrmMain joins them, against a settings file of its own.
Public Class FormTests
    Implements IDisposable

    Public Sub New()
        ' A fresh file name keeps the file absent, so DoLoadSetting resets every global to its
        ' default (10 channels, 92, Japanese, empty names).
        G_SettingFile = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString & ".cfg")
        ' The flag is not stored in the file, so it is reset by hand in case an earlier test left
        ' it raised.
        G_IF_ONDOKOKI_Flag = 0
        DoLoadSetting()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        IO.File.Delete(G_SettingFile)
    End Sub

    ' Runs the action while a timer closes each form that opens over the ones already open
    ' (dialogs and message boxes), and returns their titles.
    Private Shared Function CloseDialogs(ByVal action As Action) As List(Of String)
        Dim known As List(Of Form) = Application.OpenForms.Cast(Of Form).ToList
        Dim closed As New List(Of String)
        ' A Windows Forms timer ticks only while this thread pumps messages, as a modal dialog
        ' does; an action that opens nothing returns before any tick, leaving the list empty.
        Using tmr As New Timer With {.Interval = 300}
            AddHandler tmr.Tick, Sub()
                                     Dim frm As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) Not known.Contains(f))
                                     If frm IsNot Nothing Then closed.Add(frm.Text) : frm.Close()
                                 End Sub
            tmr.Start()
            action()
        End Using
        Return closed
    End Function

    <Fact>
    Public Sub MainButtonsOpenTheirDialogs()
        Using frm As New FrmMain
            frm.Show()
            ' Each click blocks in ShowDialog until the timer closes the dialog about 300 ms
            ' later, so exactly one title comes back.
            Assert.Equal({"基本設定"}, CloseDialogs(AddressOf frm.btnBaseInfSet.PerformClick))
            ' Run before btnCHSet: the plain title that follows shows the temperature flag was
            ' cleared once its dialog loaded.
            Assert.Equal({"温度子機有無セット"}, CloseDialogs(AddressOf frm.btnONDOCHSet.PerformClick))
            Assert.Equal({"子機有無セット"}, CloseDialogs(AddressOf frm.btnCHSet.PerformClick))
            Assert.Equal({"ロケーション名設定(メインロケーション)"}, CloseDialogs(AddressOf frm.btnMasClient.PerformClick))
        End Using
    End Sub

    <Fact>
    Public Sub BaseInfSetStoresCountAndPowerFactor()
        Dim frm As New FrmBaseInfSet
        frm.Show()
        frm.txtNumKOKI.Text = "12"
        frm.txtRIKIRITU.Text = "95"
        ' An empty list means no message appeared; a valid entry closes and disposes the form,
        ' which was shown modelessly.
        Assert.Empty(CloseDialogs(AddressOf frm.btnOK.PerformClick))
        Assert.True(frm.IsDisposed)
        Using chset As New FrmCHSet
            chset.Show()
            ' The new count reaches FrmCHSet with no reload in between.
            Assert.Equal(12, chset.lstCH.Items.Count)
        End Using

        ' Reloading shows the values reached the file; 95 comes back as 0.95.
        DoLoadSetting()
        Assert.Equal(12, G_KOKISUU00)
        Assert.Equal(95, G_RIKIRITU)
        Assert.Equal(0.95, G_PowerRate)
    End Sub

    ''' <summary>
    ''' Each row puts one field outside the accepted range (count 0 or 90, power factor 0 or 150)
    ''' and keeps the other valid.
    ''' </summary>
    <Theory>
    <InlineData("0", "92")>
    <InlineData("90", "92")>
    <InlineData("10", "0")>
    <InlineData("10", "150")>
    Public Sub BaseInfSetRejectsOutOfRangeEntries(ByVal count As String, ByVal powerFactor As String)
        Using frm As New FrmBaseInfSet
            frm.Show()
            frm.txtNumKOKI.Text = count
            frm.txtRIKIRITU.Text = powerFactor
            Assert.Single(CloseDialogs(AddressOf frm.btnOK.PerformClick))
            Assert.False(frm.IsDisposed)
        End Using
        Assert.Equal(10, G_KOKISUU00)
        Assert.Equal(92, G_RIKIRITU)
        ' The file still being absent shows the rejected entry wrote nothing.
        Assert.False(IO.File.Exists(G_SettingFile))
    End Sub

    ' mode 0 is 子機有無セット, 1 is 温度子機有無セット.
    <Theory>
    <InlineData(0)>
    <InlineData(1)>
    Public Sub CHSetShowsTheFileAndSavesOnlyItsOwnFlags(ByVal mode As Integer)
        ' Channel 2 has only the ordinary flag and channel 3 only the temperature flag, so each
        ' mode checks a different row.
        IO.File.WriteAllLines(G_SettingFile, {"KOKISUU00=3", "CHNAME_01=Pump", "KOKI_EXISTFLAG_02=1", "ONDOKOKI_EXISTFLAG_03=1"})
        DoLoadSetting()
        G_IF_ONDOKOKI_Flag = mode
        Dim frm As New FrmCHSet
        frm.Show()
        Assert.Equal({"01.Pump", "02.", "03."}, frm.lstCH.Items.Cast(Of String))
        Assert.Equal({If(mode = 0, 1, 2)}, frm.lstCH.CheckedIndices.Cast(Of Integer))

        Dim before As String = IO.File.ReadAllText(G_SettingFile)
        frm.btnCheckALOff.PerformClick()
        ' With nothing checked, OK shows one message, keeps the form open and leaves the file byte
        ' for byte as it was.
        Assert.Single(CloseDialogs(AddressOf frm.btnOK.PerformClick))
        Assert.False(frm.IsDisposed)
        Assert.Equal(before, IO.File.ReadAllText(G_SettingFile))

        frm.lstCH.SetItemChecked(0, True)
        frm.lstCH.SetItemChecked(1, True)
        Assert.Empty(CloseDialogs(AddressOf frm.btnOK.PerformClick))
        Assert.True(frm.IsDisposed)

        DoLoadSetting()
        Dim saved As Integer() = If(mode = 0, G_KOKI_ExistFlag, G_ONDOKOKI_ExistFlag)
        Dim other As Integer() = If(mode = 0, G_ONDOKOKI_ExistFlag, G_KOKI_ExistFlag)
        Assert.Equal({1, 1, 0}, saved.Skip(1).Take(3))
        Assert.Equal(If(mode = 0, {0, 0, 1}, {0, 1, 0}), other.Skip(1).Take(3))
        Assert.Equal("Pump", G_ChName(1))
    End Sub

    <Fact>
    Public Sub MasClientStoresTheTrimmedName()
        Dim frm As New FrmMasClient
        frm.Show()
        frm.txtClientName.Text = "  Plant A  "
        frm.CmdSubmit.PerformClick()
        Assert.True(frm.IsDisposed)

        DoLoadSetting()
        ' The name lands in slot 1 with its surrounding spaces removed.
        Assert.Equal("Plant A", G_ClientName(1))
        Using again As New FrmMasClient
            again.Show()
            Assert.Equal("Plant A", again.txtClientName.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LanguageOneGivesEnglishTexts()
        IO.File.WriteAllLines(G_SettingFile, {"LANGUAGE=1"})
        DoLoadSetting()
        ' FrmMain switches its texts in Load, which runs on Show, so the setting is loaded first
        ' and the titles are read only after all four forms are shown.
        Dim forms As Form() = {New FrmMain, New FrmBaseInfSet, New FrmCHSet, New FrmMasClient}
        For Each frm As Form In forms
            frm.Show()
        Next
        Assert.Equal({"Main Menu", "Configuration", "SlaveDevive Setting", "Location Master registration"}, forms.Select(Function(f) f.Text))
        For Each frm As Form In forms
            frm.Dispose()
        Next
    End Sub

End Class
