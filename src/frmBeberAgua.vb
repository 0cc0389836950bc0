' Runs a tray reminder form that reappears every N minutes with one of three attention animations,
' and keeps its interval, alert mode, start-minimized flag and language in My.Settings. The
' constructor docks the form bottom-right, loads settings into the controls, applies the language
' and starts the timer, in that order, because the timer reads the interval from the numeric
' control. Each Tick calls Alert, which picks the animation from the combo box index. The Ok link
' hides the form, saves the settings and re-arms the timer. Language changes rebuild every caption
' from the langResource resources using the shared culture field.
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Resources
Imports System.Globalization
Imports System.Threading


Public Class frmBeberAgua

    ''' <summary>
    ''' Fallback used whenever reading, saving or converting the interval fails.
    ''' </summary>
    Private Const defaultWarningMinutes = 30
    Private Const defaultStartUpMinimized = False

    ''' <summary>
    ''' Stays Nothing until updateLanguage runs in the constructor; the link handler and
    ''' updateLangMenu read it afterwards.
    ''' </summary>
    Dim culture As CultureInfo = Nothing

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Top = My.Computer.Screen.WorkingArea.Height - Me.Height
        ' Places the form in the bottom-right corner of the working area, so it sits above the
        ' taskbar.
        Me.Left = My.Computer.Screen.WorkingArea.Width - Me.Width

        GetConfigSettings()

        updateLanguage()

        ActivateTimer()
    End Sub

    Private Sub TimerBeberAgua_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerBeberAgua.Tick
        Alert()

    End Sub

    ''' <summary>
    ''' The interval is in milliseconds, so 30 minutes becomes 30 * 60 * 1000 = 1,800,000.
    ''' </summary>
    Public Sub ActivateTimer()
        Try
            TimerBeberAgua.Interval = NumericUpDownTime.Value * 60 * 1000
        Catch ex As Exception
            NumericUpDownTime.Value = defaultWarningMinutes
            TimerBeberAgua.Interval = NumericUpDownTime.Value * 60 * 1000
        Finally
            ' Runs on both paths, so the timer is running whenever this method returns normally.
            TimerBeberAgua.Start()
        End Try
    End Sub

    Public Sub GetConfigSettings()
        Try
            NumericUpDownTime.Value = My.Settings.WarningMinutes

            CheckBoxStartUpMinimized.Checked = My.Settings.StartUpMinimized
        Catch ex As Exception
            NumericUpDownTime.Value = defaultWarningMinutes
            CheckBoxStartUpMinimized.Checked = defaultStartUpMinimized
        End Try
    End Sub

    Public Sub SetConfigSettings()
        Try
            My.Settings.WarningMinutes = NumericUpDownTime.Value
            My.Settings.StartUpMinimized = CheckBoxStartUpMinimized.Checked
        Catch ex As Exception
            NumericUpDownTime.Value = defaultWarningMinutes
            My.Settings.WarningMinutes = defaultWarningMinutes

            CheckBoxStartUpMinimized.Checked = defaultStartUpMinimized
            My.Settings.StartUpMinimized = defaultStartUpMinimized
        End Try

        ' Runs after the Try block, so settings are persisted on success and fallback alike.
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Moves the form in 10 px steps up to the top edge, left to the edge, down to the starting
    ''' row, then right to the starting column, and ends exactly where it began.
    ''' </summary>
    Private Sub AlertCatchMe()
        Dim StepSize, Delay, i As Integer
        Dim x, y As Integer

        Me.Show()
        Beep()
        TopMost = True
        StepSize = 10
        Delay = 5

        x = Me.Left
        y = Me.Top

        For i = y To 0 Step -1 * StepSize
            Me.Left = x
            Me.Top = i
            ' Each step sleeps 5 ms on the UI thread and then pumps messages so the move is drawn.
            ' For example, y = 700 gives 71 steps, about 355 ms for that leg.
            System.Threading.Thread.Sleep(Delay)
            System.Windows.Forms.Application.DoEvents()
        Next

        For i = x To 0 Step -1 * StepSize
            Me.Left = i
            Me.Top = 0
            System.Threading.Thread.Sleep(Delay)
            System.Windows.Forms.Application.DoEvents()
        Next

        For i = 0 To y Step StepSize
            Me.Left = 0
            Me.Top = i
            System.Threading.Thread.Sleep(Delay)
            System.Windows.Forms.Application.DoEvents()
        Next

        For i = 0 To x Step StepSize
            Me.Left = i
            Me.Top = y
            System.Threading.Thread.Sleep(Delay)
            System.Windows.Forms.Application.DoEvents()
        Next

        Me.Left = x
        Me.Top = y

        TopMost = False
    End Sub

    ''' <summary>
    ''' Fades in from 10% opacity. i takes the values 1, 6, …, 96, which is 20 steps of 100 ms, so
    ''' the fade takes about 2 seconds.
    ''' </summary>
    Private Sub AlertShy()
        Dim i As Integer

        Opacity = 0.1
        Me.Show()

        Beep()
        TopMost = True

        For i = 1 To 100 Step 5
            Opacity = i / 100
            System.Threading.Thread.Sleep(100)
            System.Windows.Forms.Application.DoEvents()
        Next
        Opacity = 100
        TopMost = False
    End Sub

    Private Sub AlertNudge()
        Dim x, y As Integer
        Dim j As Integer
        Dim MyRandom As Random

        Me.Show()

        Beep()
        TopMost = True
        x = Me.Left
        y = Me.Top

        MyRandom = New Random
        For j = 0 To 100
            Me.Left = MyRandom.Next(x + 1, x + 15)
            Me.Top = MyRandom.Next(y + 1, y + 15)
            ' Together with Next, this advances j by two per pass, so the loop body runs 51 times
            ' at 20 ms each.
            j = j + 1
            System.Threading.Thread.Sleep(20)
            System.Windows.Forms.Application.DoEvents()
        Next

        Me.Left = x
        Me.Top = y

        TopMost = False
    End Sub

    ''' <summary>
    ''' Reverses the Ok handler, which hid the form and removed it from the taskbar.
    ''' </summary>
    Private Sub ShowMe()
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        Me.ShowInTaskbar = True
    End Sub

    Private Sub NotifyIconBeberAgua_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIconBeberAgua.MouseDoubleClick
        ShowMe()
    End Sub

    Private Sub frmBeberAgua_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Reads the saved setting rather than the checkbox, so an unsaved tick has no effect on
        ' this.
        If My.Settings.StartUpMinimized Then
            Me.Hide()
        End If
    End Sub

    Private Sub LinkLabelBeberAgua_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelBeberAgua.LinkClicked
        Dim rm As ResourceManager = New ResourceManager("BeberAgua.langResource", System.Reflection.Assembly.GetExecutingAssembly())
        System.Diagnostics.Process.Start(rm.GetString("CaltarenLink", culture))
    End Sub

    Private Sub SairToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SairToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub AbrirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbrirToolStripMenuItem.Click
        ShowMe()
    End Sub

    Private Sub LinkLabelClose_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelClose.LinkClicked
        Me.Close()
    End Sub

    Private Sub NumericUpDownTime_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NumericUpDownTime.Validating
        NumericUpDownTime.Value = NumericUpDownTime.Value
    End Sub

    Private Sub LinkLabelOk_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelOk.LinkClicked
        Me.Hide()
        Me.ShowInTaskbar = False
        ' The settings are saved before the timer is re-armed, and ActivateTimer falls back to 30
        ' minutes if the interval cannot be applied.
        SetConfigSettings()
        ActivateTimer()
    End Sub

    Private Sub updateLanguage()
        ' The value "-1" marks the language as unset. The first run adopts the current culture and
        ' saves it.
        If My.Settings.Language = "-1" Then
            My.Settings.Language = CultureInfo.CurrentCulture.ToString
            My.Settings.Save()
        End If

        culture = CultureInfo.CreateSpecificCulture(My.Settings.Language)

        updateLangMenu()

        Dim rm As ResourceManager = New ResourceManager("BeberAgua.langResource", System.Reflection.Assembly.GetExecutingAssembly())

        LabelMinutos.Text = rm.GetString("Minute", culture)
        LabelBeberAgua.Text = rm.GetString("MsgTop", culture)
        LabelExercicio.Text = rm.GetString("MsgBottom", culture)
        LinkLabelBeberAgua.Text = rm.GetString("CaltarenLabel", culture)
        LinkLabelOk.Text = rm.GetString("OkButton", culture)
        CheckBoxStartUpMinimized.Text = rm.GetString("StartMinimized", culture)
        SairToolStripMenuItem.Text = rm.GetString("Exit", culture)
        LiguagemToolStripMenuItem.Text = rm.GetString("Language", culture)

        AbrirToolStripMenuItem.Text = rm.GetString("Open", culture)
        PTToolStripMenuItem.Text = rm.GetString("LangPT", culture)
        ESToolStripMenuItem.Text = rm.GetString("LangES", culture)
        ENGToolStripMenuItem.Text = rm.GetString("LangEN", culture)

        LabelAlert.Text = rm.GetString("LabelAlert", culture)

        ' The items are added in the order nudge, shy, catch-me, matching the indices that Alert
        ' switches on.
        ComboBoxAlertMode.Items.Clear()
        ComboBoxAlertMode.Items.Add(rm.GetString("AlertModeNudge", culture))
        ComboBoxAlertMode.Items.Add(rm.GetString("AlertModeShy", culture))
        ComboBoxAlertMode.Items.Add(rm.GetString("AlertModeCatchMe", culture))
        ' Setting the index raises SelectedIndexChanged, which saves the alert mode again.
        ComboBoxAlertMode.SelectedIndex = My.Settings.AlertMode


    End Sub

    Private Sub ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PTToolStripMenuItem.Click, ESToolStripMenuItem.Click, ENGToolStripMenuItem.Click
        Dim ctl As ToolStripMenuItem = CType(sender, ToolStripMenuItem)

        If ctl Is ESToolStripMenuItem Then
            culture = CultureInfo.CreateSpecificCulture("es-ES")
        ElseIf ctl Is PTToolStripMenuItem Then
            culture = CultureInfo.CreateSpecificCulture("pt-PT")
        Else
            culture = CultureInfo.CreateSpecificCulture("en-US")
        End If

        ' The culture name ("es-ES", "pt-PT" or "en-US") is stored so that updateLanguage rebuilds
        ' it the same way on the next start.
        My.Settings.Language = culture.ToString
        My.Settings.Save()

        updateLangMenu()
        updateLanguage()
    End Sub

    Private Sub updateLangMenu()
        ' Only the item whose name exactly matches the culture is checked. Other cultures, such as
        ' a system culture adopted on first run, leave all three unchecked.
        ESToolStripMenuItem.Checked = culture.ToString = "es-ES"
        ENGToolStripMenuItem.Checked = culture.ToString = "en-US"
        PTToolStripMenuItem.Checked = culture.ToString = "pt-PT"
    End Sub

    Private Sub Alert()
        ' Any index outside 0 to 2, such as -1 when nothing is selected, shows no alert.
        Select Case ComboBoxAlertMode.SelectedIndex
            Case 0
                AlertNudge()
            Case 1
                AlertShy()
            Case 2
                AlertCatchMe()
        End Select
    End Sub

    Private Sub ComboBoxAlertMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxAlertMode.SelectedIndexChanged
        ' Saved immediately, unlike the interval and start-minimized flag, which are saved only by
        ' the Ok link.
        My.Settings.AlertMode = ComboBoxAlertMode.SelectedIndex
        My.Settings.Save()
    End Sub

End Class
