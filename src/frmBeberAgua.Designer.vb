<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBeberAgua
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim PictureBox1 As System.Windows.Forms.PictureBox
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBeberAgua))
        Me.LabelExercicio = New System.Windows.Forms.Label()
        Me.LabelBeberAgua = New System.Windows.Forms.Label()
        Me.LabelMinutos = New System.Windows.Forms.Label()
        Me.TimerBeberAgua = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIconBeberAgua = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStripTray = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AbrirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LiguagemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ESToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ENGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SairToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NumericUpDownTime = New System.Windows.Forms.NumericUpDown()
        Me.CheckBoxStartUpMinimized = New System.Windows.Forms.CheckBox()
        Me.LinkLabelBeberAgua = New System.Windows.Forms.LinkLabel()
        Me.LinkLabelClose = New System.Windows.Forms.LinkLabel()
        Me.LinkLabelOk = New System.Windows.Forms.LinkLabel()
        Me.ComboBoxAlertMode = New System.Windows.Forms.ComboBox()
        Me.LabelAlert = New System.Windows.Forms.Label()
        PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStripTray.SuspendLayout()
        CType(Me.NumericUpDownTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        PictureBox1.Image = My.Resources.Resources.Background
        PictureBox1.Location = New System.Drawing.Point(0, 0)
        PictureBox1.Name = "PictureBox1"
        PictureBox1.Size = New System.Drawing.Size(332, 295)
        PictureBox1.TabIndex = 16
        PictureBox1.TabStop = False
        '
        'LabelExercicio
        '
        Me.LabelExercicio.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(131, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.LabelExercicio.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelExercicio.ForeColor = System.Drawing.Color.White
        Me.LabelExercicio.Location = New System.Drawing.Point(62, 185)
        Me.LabelExercicio.Name = "LabelExercicio"
        Me.LabelExercicio.Size = New System.Drawing.Size(230, 43)
        Me.LabelExercicio.TabIndex = 11
        Me.LabelExercicio.Text = "MsgBottom"
        '
        'LabelBeberAgua
        '
        Me.LabelBeberAgua.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(131, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.LabelBeberAgua.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBeberAgua.ForeColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.LabelBeberAgua.Location = New System.Drawing.Point(70, 45)
        Me.LabelBeberAgua.Name = "LabelBeberAgua"
        Me.LabelBeberAgua.Size = New System.Drawing.Size(198, 52)
        Me.LabelBeberAgua.TabIndex = 12
        Me.LabelBeberAgua.Text = "MsgTop"
        Me.LabelBeberAgua.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelMinutos
        '
        Me.LabelMinutos.AutoSize = True
        Me.LabelMinutos.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(131, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.LabelMinutos.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMinutos.ForeColor = System.Drawing.Color.White
        Me.LabelMinutos.Location = New System.Drawing.Point(121, 111)
        Me.LabelMinutos.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelMinutos.Name = "LabelMinutos"
        Me.LabelMinutos.Size = New System.Drawing.Size(59, 18)
        Me.LabelMinutos.TabIndex = 14
        Me.LabelMinutos.Text = "Minute"
        Me.LabelMinutos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TimerBeberAgua
        '
        '
        'NotifyIconBeberAgua
        '
        Me.NotifyIconBeberAgua.ContextMenuStrip = Me.ContextMenuStripTray
        Me.NotifyIconBeberAgua.Icon = CType(resources.GetObject("NotifyIconBeberAgua.Icon"), System.Drawing.Icon)
        Me.NotifyIconBeberAgua.Text = "Caltaren - Drink Water"
        Me.NotifyIconBeberAgua.Visible = True
        '
        'ContextMenuStripTray
        '
        Me.ContextMenuStripTray.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AbrirToolStripMenuItem, Me.LiguagemToolStripMenuItem, Me.SairToolStripMenuItem})
        Me.ContextMenuStripTray.Name = "ContextMenuStripTray"
        Me.ContextMenuStripTray.Size = New System.Drawing.Size(131, 70)
        '
        'AbrirToolStripMenuItem
        '
        Me.AbrirToolStripMenuItem.Image = My.Resources.Resources.Maca
        Me.AbrirToolStripMenuItem.Name = "AbrirToolStripMenuItem"
        Me.AbrirToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.AbrirToolStripMenuItem.Text = "Abrir"
        '
        'LiguagemToolStripMenuItem
        '
        Me.LiguagemToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PTToolStripMenuItem, Me.ESToolStripMenuItem, Me.ENGToolStripMenuItem})
        Me.LiguagemToolStripMenuItem.Name = "LiguagemToolStripMenuItem"
        Me.LiguagemToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.LiguagemToolStripMenuItem.Text = "Liguagem"
        '
        'PTToolStripMenuItem
        '
        Me.PTToolStripMenuItem.Checked = True
        Me.PTToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PTToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.PTToolStripMenuItem.Name = "PTToolStripMenuItem"
        Me.PTToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.PTToolStripMenuItem.Text = "Português"
        '
        'ESToolStripMenuItem
        '
        Me.ESToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ESToolStripMenuItem.Name = "ESToolStripMenuItem"
        Me.ESToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.ESToolStripMenuItem.Text = "Espanhol"
        '
        'ENGToolStripMenuItem
        '
        Me.ENGToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ENGToolStripMenuItem.Name = "ENGToolStripMenuItem"
        Me.ENGToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.ENGToolStripMenuItem.Text = "Inglês"
        '
        'SairToolStripMenuItem
        '
        Me.SairToolStripMenuItem.Name = "SairToolStripMenuItem"
        Me.SairToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.SairToolStripMenuItem.Text = "Sair"
        '
        'NumericUpDownTime
        '
        Me.NumericUpDownTime.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDownTime.Increment = New Decimal(New Integer() {15, 0, 0, 0})
        Me.NumericUpDownTime.Location = New System.Drawing.Point(63, 107)
        Me.NumericUpDownTime.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.NumericUpDownTime.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownTime.Name = "NumericUpDownTime"
        Me.NumericUpDownTime.Size = New System.Drawing.Size(56, 26)
        Me.NumericUpDownTime.TabIndex = 8
        Me.NumericUpDownTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownTime.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'CheckBoxStartUpMinimized
        '
        Me.CheckBoxStartUpMinimized.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(131, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.CheckBoxStartUpMinimized.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxStartUpMinimized.ForeColor = System.Drawing.Color.White
        Me.CheckBoxStartUpMinimized.Location = New System.Drawing.Point(178, 112)
        Me.CheckBoxStartUpMinimized.Name = "CheckBoxStartUpMinimized"
        Me.CheckBoxStartUpMinimized.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CheckBoxStartUpMinimized.Size = New System.Drawing.Size(131, 20)
        Me.CheckBoxStartUpMinimized.TabIndex = 7
        Me.CheckBoxStartUpMinimized.Text = "StartMinimize"
        Me.CheckBoxStartUpMinimized.UseVisualStyleBackColor = False
        '
        'LinkLabelBeberAgua
        '
        Me.LinkLabelBeberAgua.AutoSize = True
        Me.LinkLabelBeberAgua.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(131, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.LinkLabelBeberAgua.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabelBeberAgua.LinkColor = System.Drawing.Color.White
        Me.LinkLabelBeberAgua.Location = New System.Drawing.Point(135, 231)
        Me.LinkLabelBeberAgua.Margin = New System.Windows.Forms.Padding(0)
        Me.LinkLabelBeberAgua.Name = "LinkLabelBeberAgua"
        Me.LinkLabelBeberAgua.Size = New System.Drawing.Size(104, 23)
        Me.LinkLabelBeberAgua.TabIndex = 6
        Me.LinkLabelBeberAgua.TabStop = True
        Me.LinkLabelBeberAgua.Text = "CaltarenLabel"
        '
        'LinkLabelClose
        '
        Me.LinkLabelClose.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.LinkLabelClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(131, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.LinkLabelClose.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabelClose.ForeColor = System.Drawing.Color.White
        Me.LinkLabelClose.LinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.LinkLabelClose.Location = New System.Drawing.Point(141, 10)
        Me.LinkLabelClose.Name = "LinkLabelClose"
        Me.LinkLabelClose.Size = New System.Drawing.Size(17, 19)
        Me.LinkLabelClose.TabIndex = 15
        Me.LinkLabelClose.TabStop = True
        Me.LinkLabelClose.Text = "X"
        Me.LinkLabelClose.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LinkLabelClose.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(34, Byte), Integer))
        '
        'LinkLabelOk
        '
        Me.LinkLabelOk.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.LinkLabelOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(131, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.LinkLabelOk.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabelOk.ForeColor = System.Drawing.Color.White
        Me.LinkLabelOk.LinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.LinkLabelOk.Location = New System.Drawing.Point(47, 146)
        Me.LinkLabelOk.Name = "LinkLabelOk"
        Me.LinkLabelOk.Size = New System.Drawing.Size(101, 23)
        Me.LinkLabelOk.TabIndex = 17
        Me.LinkLabelOk.TabStop = True
        Me.LinkLabelOk.Text = "OkButton"
        Me.LinkLabelOk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LinkLabelOk.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(34, Byte), Integer))
        '
        'ComboBoxAlertMode
        '
        Me.ComboBoxAlertMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxAlertMode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxAlertMode.FormattingEnabled = True
        Me.ComboBoxAlertMode.Location = New System.Drawing.Point(228, 138)
        Me.ComboBoxAlertMode.Name = "ComboBoxAlertMode"
        Me.ComboBoxAlertMode.Size = New System.Drawing.Size(81, 21)
        Me.ComboBoxAlertMode.TabIndex = 19
        '
        'LabelAlert
        '
        Me.LabelAlert.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(131, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.LabelAlert.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAlert.ForeColor = System.Drawing.Color.White
        Me.LabelAlert.Location = New System.Drawing.Point(155, 141)
        Me.LabelAlert.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelAlert.Name = "LabelAlert"
        Me.LabelAlert.Size = New System.Drawing.Size(70, 18)
        Me.LabelAlert.TabIndex = 20
        Me.LabelAlert.Text = "LabelAlert"
        Me.LabelAlert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmBeberAgua
        '
        Me.AcceptButton = Me.LinkLabelOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Teal
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ClientSize = New System.Drawing.Size(332, 295)
        Me.Controls.Add(Me.LabelMinutos)
        Me.Controls.Add(Me.LabelAlert)
        Me.Controls.Add(Me.ComboBoxAlertMode)
        Me.Controls.Add(Me.LinkLabelOk)
        Me.Controls.Add(Me.LinkLabelClose)
        Me.Controls.Add(Me.LinkLabelBeberAgua)
        Me.Controls.Add(Me.LabelBeberAgua)
        Me.Controls.Add(Me.LabelExercicio)
        Me.Controls.Add(Me.CheckBoxStartUpMinimized)
        Me.Controls.Add(Me.NumericUpDownTime)
        Me.Controls.Add(PictureBox1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBeberAgua"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Caltaren - Hora de beber água"
        Me.TransparencyKey = System.Drawing.Color.Teal
        CType(PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStripTray.ResumeLayout(False)
        CType(Me.NumericUpDownTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TimerBeberAgua As System.Windows.Forms.Timer
    Friend WithEvents NotifyIconBeberAgua As System.Windows.Forms.NotifyIcon
    Friend WithEvents LinkLabelBeberAgua As System.Windows.Forms.LinkLabel
    Friend WithEvents CheckBoxStartUpMinimized As System.Windows.Forms.CheckBox
    Friend WithEvents ContextMenuStripTray As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AbrirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SairToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NumericUpDownTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents LinkLabelClose As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabelOk As System.Windows.Forms.LinkLabel
    Friend WithEvents LiguagemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ESToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ENGToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelExercicio As System.Windows.Forms.Label
    Friend WithEvents LabelBeberAgua As System.Windows.Forms.Label
    Friend WithEvents LabelMinutos As System.Windows.Forms.Label
    Friend WithEvents ComboBoxAlertMode As System.Windows.Forms.ComboBox
    Friend WithEvents LabelAlert As System.Windows.Forms.Label

End Class
