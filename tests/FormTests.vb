''' <summary>
''' xUnit tests for the main form that drive it as a user would and check what it shows and what it
''' stores. The constructor resets the persisted My.Settings before each test. StartForm then builds
''' and shows the default form instance, which reads those settings. Raise fires private event
''' handlers by reflection. Assertions compare control state with settings reloaded from storage.
''' Dispose releases the instance so the next test gets a fresh one.
''' </summary>
Public Class FormTests
    Implements IDisposable

    Private form As frmBeberAgua

    ''' <summary>
    ''' xUnit creates a new instance for every test, so this reset runs before each one; Save is
    ''' needed because the form and the Reload calls read stored values, not in-memory ones.
    ''' </summary>
    Public Sub New()
        My.Settings.WarningMinutes = 30
        My.Settings.StartUpMinimized = False
        My.Settings.Language = "en-US"
        My.Settings.AlertMode = 0
        My.Settings.Save()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' A test that fails before StartForm leaves form as Nothing. Disposing the default
        ' instance makes the next My.Forms access build a new form.
        If form IsNot Nothing Then form.Dispose()
    End Sub

    ' The form as My.Application's start makes it: the default instance, shown.
    Private Sub StartForm()
        form = My.Forms.frmBeberAgua
        form.Show()
        ' DoEvents lets queued window messages run, such as the Shown handling that the
        ' start-minimized test relies on.
        Application.DoEvents()
    End Sub

    Private Shared Sub Raise(target As Object, method As String, args As EventArgs)
        ' Finds a non-public instance method such as OnLinkClicked and invokes it with the given
        ' arguments, which raises the control's event without real input. An unknown name makes
        ' GetMethod return Nothing, so Invoke throws.
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {args})
    End Sub

    <Fact>
    Public Sub Start_PlacesFormBottomRightInSavedLanguageAndRunsTimer()
        My.Settings.Language = "pt-PT"
        My.Settings.WarningMinutes = 20
        My.Settings.Save()

        StartForm()

        Dim area = Screen.PrimaryScreen.WorkingArea
        ' The form must sit flush with the bottom-right corner of the working area, which excludes
        ' the taskbar.
        Assert.Equal(area.Width - form.Width, form.Left)
        Assert.Equal(area.Height - form.Height, form.Top)
        Assert.Equal("Hora de beber água!", form.LabelBeberAgua.Text)
        Assert.Equal("minutos", form.LabelMinutos.Text)
        Assert.True(form.TimerBeberAgua.Enabled)
        ' 20 minutes × 60,000 ms = 1,200,000.
        Assert.Equal(1200000, form.TimerBeberAgua.Interval)
    End Sub

    <Fact>
    Public Sub OkLink_HidesFormSavesSettingsAndRestartsTimer()
        StartForm()
        form.NumericUpDownTime.Text = "45"
        form.CheckBoxStartUpMinimized.Checked = True

        Raise(form.LinkLabelOk, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Nothing))

        Assert.False(form.Visible)
        Assert.False(form.ShowInTaskbar)
        ' Reload rereads storage, so these checks prove the handler saved the values.
        My.Settings.Reload()
        Assert.Equal(45, My.Settings.WarningMinutes)
        Assert.True(My.Settings.StartUpMinimized)
        ' 45 × 60,000 = 2,700,000.
        Assert.Equal(2700000, form.TimerBeberAgua.Interval)
        Assert.True(form.TimerBeberAgua.Enabled)
    End Sub

    <Fact>
    Public Sub StartMinimized_HidesFormWhenShown()
        My.Settings.StartUpMinimized = True
        My.Settings.Save()

        StartForm()

        Assert.False(form.Visible)
    End Sub

    <Fact>
    Public Sub TimerTick_ShowsFormInEachAlertModeAndLeavesItInPlace()
        StartForm()
        Dim left = form.Left, top = form.Top

        ' Hiding before each tick means Visible can only be true if the tick showed the form.
        ' Position, TopMost and Opacity are then checked for each of the three modes.
        For mode = 0 To 2
            form.ComboBoxAlertMode.SelectedIndex = mode
            form.Hide()

            Raise(form.TimerBeberAgua, "OnTick", EventArgs.Empty)

            Assert.True(form.Visible)
            Assert.Equal(left, form.Left)
            Assert.Equal(top, form.Top)
            Assert.False(form.TopMost)
            Assert.Equal(1.0, form.Opacity)
        Next
    End Sub

    <Fact>
    Public Sub AlertMode_IsSavedAndSelectedAtNextStart()
        StartForm()
        form.ComboBoxAlertMode.SelectedIndex = 2
        My.Settings.Reload()
        Assert.Equal(2, My.Settings.AlertMode)

        ' The next default instance must read mode 2 back from the saved settings.
        form.Dispose()
        StartForm()

        Assert.Equal(2, form.ComboBoxAlertMode.SelectedIndex)
    End Sub

    <Fact>
    Public Sub LanguageMenu_ShowsTextsChecksItemAndSavesCulture()
        StartForm()
        ' Each tuple holds the menu item, the culture it should save, the expected label text and
        ' the expected exit item text.
        Dim languages = {
            (form.ESToolStripMenuItem, "es-ES", "¡Hora de beber agua!", "Salir"),
            (form.PTToolStripMenuItem, "pt-PT", "Hora de beber água!", "Sair"),
            (form.ENGToolStripMenuItem, "en-US", "Time to drink water!", "Exit")}

        For Each language In languages
            language.Item1.PerformClick()

            Assert.Equal(language.Item3, form.LabelBeberAgua.Text)
            Assert.Equal(language.Item4, form.SairToolStripMenuItem.Text)
            For Each item In languages
                ' Only the clicked item may be checked.
                Assert.Equal(item.Item1 Is language.Item1, item.Item1.Checked)
            Next
            My.Settings.Reload()
            Assert.Equal(language.Item2, My.Settings.Language)
        Next
    End Sub

    <Fact>
    Public Sub OpenItemAndTrayDoubleClick_ShowFormInTaskbar()
        StartForm()
        Dim opens As Action() = {
            Sub() form.AbrirToolStripMenuItem.PerformClick(),
            Sub() Raise(form.NotifyIconBeberAgua, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))}

        For Each open In opens
            form.WindowState = FormWindowState.Minimized
            form.ShowInTaskbar = False
            form.Hide()

            open()

            Assert.True(form.Visible)
            Assert.Equal(FormWindowState.Normal, form.WindowState)
            Assert.True(form.ShowInTaskbar)
        Next
    End Sub

    <Fact>
    Public Sub ExitItemAndCloseLink_CloseForm()
        StartForm()
        form.SairToolStripMenuItem.PerformClick()
        Assert.True(form.IsDisposed)

        StartForm()
        Raise(form.LinkLabelClose, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Nothing))
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub WebLink_IsAnHttpAddressInEachLanguage()
        ' The resource and key that LinkLabelBeberAgua_LinkClicked hands to Process.Start.
        Dim rm As New ResourceManager("BeberAgua.langResource", GetType(frmBeberAgua).Assembly)

        For Each name In {"pt-PT", "es-ES", "en-US"}
            ' The Uri constructor throws on a relative or malformed string, which fails the test
            ' before the scheme check.
            Dim address As New Uri(rm.GetString("CaltarenLink", CultureInfo.CreateSpecificCulture(name)))
            Assert.Contains(address.Scheme, {"http", "https"})
        Next
    End Sub

    <Fact>
    Public Sub SavedMinutesOutOfRange_FallBackToDefaults()
        ' 1000 is outside the accepted range. Both this value and the start-minimized flag should
        ' fall back to their defaults, giving 30 × 60,000 = 1,800,000 ms.
        My.Settings.WarningMinutes = 1000
        My.Settings.StartUpMinimized = True
        My.Settings.Save()

        StartForm()

        Assert.Equal(30D, form.NumericUpDownTime.Value)
        Assert.False(form.CheckBoxStartUpMinimized.Checked)
        Assert.Equal(1800000, form.TimerBeberAgua.Interval)
    End Sub

    <Fact>
    Public Sub NoLanguageYet_SavesSystemCultureAndUnofferedCultureShowsNeutralTexts()
        ' Going by the test name, "-1" stands for no language chosen yet.
        My.Settings.Language = "-1"
        My.Settings.Save()
        Dim systemCulture = CultureInfo.CurrentCulture
        ' fr-FR has no menu item. The Finally block restores the culture even if StartForm throws,
        ' so later tests are unaffected.
        CultureInfo.CurrentCulture = New CultureInfo("fr-FR")
        Try
            StartForm()
        Finally
            CultureInfo.CurrentCulture = systemCulture
        End Try

        My.Settings.Reload()
        Assert.Equal("fr-FR", My.Settings.Language)
        ' With an unoffered culture, no language item is checked and the label shows the English
        ' neutral text.
        Assert.False(form.PTToolStripMenuItem.Checked Or form.ESToolStripMenuItem.Checked Or form.ENGToolStripMenuItem.Checked)
        Assert.Equal("Time to drink water!", form.LabelBeberAgua.Text)
    End Sub
End Class
