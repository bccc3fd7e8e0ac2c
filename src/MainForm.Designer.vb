<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewGroupMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeProductKeyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChooseOutputVariablesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlgDocumentationpdfToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutSDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainTabControl = New System.Windows.Forms.TabControl()
        Me.PreferencesTab = New System.Windows.Forms.TabPage()
        Me.doubleOption1 = New System.Windows.Forms.GroupBox()
        Me.doubleOptionVal = New System.Windows.Forms.TextBox()
        Me.labelNCF = New System.Windows.Forms.Label()
        Me.doubleOption14 = New System.Windows.Forms.RadioButton()
        Me.doubleOption13 = New System.Windows.Forms.RadioButton()
        Me.doubleOption12 = New System.Windows.Forms.RadioButton()
        Me.doubleOption11 = New System.Windows.Forms.RadioButton()
        Me.intOption2 = New System.Windows.Forms.GroupBox()
        Me.intOption24 = New System.Windows.Forms.RadioButton()
        Me.intOption23 = New System.Windows.Forms.RadioButton()
        Me.intOption22 = New System.Windows.Forms.RadioButton()
        Me.intOption21 = New System.Windows.Forms.RadioButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.bCheckBox = New System.Windows.Forms.CheckBox()
        Me.descriptionTextBox = New System.Windows.Forms.RichTextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.SvButton = New System.Windows.Forms.RadioButton()
        Me.remButton = New System.Windows.Forms.RadioButton()
        Me.uSvButton = New System.Windows.Forms.RadioButton()
        Me.mremButton = New System.Windows.Forms.RadioButton()
        Me.nameTextBox = New System.Windows.Forms.RichTextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.intOption1 = New System.Windows.Forms.GroupBox()
        Me.intOption14 = New System.Windows.Forms.RadioButton()
        Me.intOption13 = New System.Windows.Forms.RadioButton()
        Me.intOption12 = New System.Windows.Forms.RadioButton()
        Me.intOption11 = New System.Windows.Forms.RadioButton()
        Me.linearCheckBox = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ResponsesTab = New System.Windows.Forms.TabPage()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ResponsesResultsGroupBox = New System.Windows.Forms.GroupBox()
        Me.detailButton = New System.Windows.Forms.Button()
        Me.lDeepLabel = New System.Windows.Forms.Label()
        Me.lEyeLabel = New System.Windows.Forms.Label()
        Me.lShallowLabel = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.guessLabel = New System.Windows.Forms.Label()
        Me.deepLabel = New System.Windows.Forms.Label()
        Me.eyeLabel = New System.Windows.Forms.Label()
        Me.shallowLabel = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.divisorButton = New System.Windows.Forms.RadioButton()
        Me.multiplierButton = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CalculateButton = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DosesTab = New System.Windows.Forms.TabPage()
        Me.toAddGroupBox = New System.Windows.Forms.GroupBox()
        Me.amountToAddTextBox = New System.Windows.Forms.TextBox()
        Me.ResultsGroupBox = New System.Windows.Forms.GroupBox()
        Me.dosesDetailButton = New System.Windows.Forms.Button()
        Me.reportedEnergy = New System.Windows.Forms.Label()
        Me.reportedGuess = New System.Windows.Forms.Label()
        Me.lDiffD = New System.Windows.Forms.Label()
        Me.lDiffE = New System.Windows.Forms.Label()
        Me.lDiffS = New System.Windows.Forms.Label()
        Me.lReportedD = New System.Windows.Forms.Label()
        Me.lReportedE = New System.Windows.Forms.Label()
        Me.lReportedS = New System.Windows.Forms.Label()
        Me.diffD = New System.Windows.Forms.Label()
        Me.diffE = New System.Windows.Forms.Label()
        Me.diffS = New System.Windows.Forms.Label()
        Me.reportedD = New System.Windows.Forms.Label()
        Me.reportedE = New System.Windows.Forms.Label()
        Me.reportedS = New System.Windows.Forms.Label()
        Me.deliveredD = New System.Windows.Forms.Label()
        Me.deliveredE = New System.Windows.Forms.Label()
        Me.deliveredS = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.addDoseButton = New System.Windows.Forms.Button()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.enteredDosesListBox = New System.Windows.Forms.ListBox()
        Me.enteredNamesListBox = New System.Windows.Forms.ListBox()
        Me.clearDosesButton = New System.Windows.Forms.Button()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.totalDoseLabel = New System.Windows.Forms.Label()
        Me.changeResponseFileButton = New System.Windows.Forms.Button()
        Me.currentResponseFileLabel = New System.Windows.Forms.Label()
        Me.ElementListBox = New System.Windows.Forms.ListBox()
        Me.BatchTab = New System.Windows.Forms.TabPage()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.batchOutputLabel = New System.Windows.Forms.Label()
        Me.batchOutData = New System.Windows.Forms.DataGridView()
        Me.batchInputLabel = New System.Windows.Forms.Label()
        Me.batchInData = New System.Windows.Forms.DataGridView()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.chooseOutFileButton = New System.Windows.Forms.Button()
        Me.chooseInFileButton = New System.Windows.Forms.Button()
        Me.inBatchFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.outBatchFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.responseFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.MainTabControl.SuspendLayout()
        Me.PreferencesTab.SuspendLayout()
        Me.doubleOption1.SuspendLayout()
        Me.intOption2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.intOption1.SuspendLayout()
        Me.ResponsesTab.SuspendLayout()
        Me.ResponsesResultsGroupBox.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.DosesTab.SuspendLayout()
        Me.toAddGroupBox.SuspendLayout()
        Me.ResultsGroupBox.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.BatchTab.SuspendLayout()
        CType(Me.batchOutData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.batchInData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(9, 3, 0, 3)
        Me.MenuStrip1.Size = New System.Drawing.Size(963, 35)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewGroupMenuItem, Me.RestartToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(50, 29)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'NewGroupMenuItem
        '
        Me.NewGroupMenuItem.Name = "NewGroupMenuItem"
        Me.NewGroupMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewGroupMenuItem.Size = New System.Drawing.Size(238, 30)
        Me.NewGroupMenuItem.Text = "&New Group"
        '
        'RestartToolStripMenuItem
        '
        Me.RestartToolStripMenuItem.Name = "RestartToolStripMenuItem"
        Me.RestartToolStripMenuItem.ShowShortcutKeys = False
        Me.RestartToolStripMenuItem.Size = New System.Drawing.Size(238, 30)
        Me.RestartToolStripMenuItem.Text = "&Restart"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(238, 30)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChangeProductKeyToolStripMenuItem, Me.ChooseOutputVariablesToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(54, 29)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'ChangeProductKeyToolStripMenuItem
        '
        Me.ChangeProductKeyToolStripMenuItem.Name = "ChangeProductKeyToolStripMenuItem"
        Me.ChangeProductKeyToolStripMenuItem.Size = New System.Drawing.Size(282, 30)
        Me.ChangeProductKeyToolStripMenuItem.Text = "Change Product Key"
        '
        'ChooseOutputVariablesToolStripMenuItem
        '
        Me.ChooseOutputVariablesToolStripMenuItem.Name = "ChooseOutputVariablesToolStripMenuItem"
        Me.ChooseOutputVariablesToolStripMenuItem.Size = New System.Drawing.Size(282, 30)
        Me.ChooseOutputVariablesToolStripMenuItem.Text = "Choose Output Variables"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpFileToolStripMenuItem, Me.AlgDocumentationpdfToolStripMenuItem, Me.AboutSDToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(61, 29)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'HelpFileToolStripMenuItem
        '
        Me.HelpFileToolStripMenuItem.Name = "HelpFileToolStripMenuItem"
        Me.HelpFileToolStripMenuItem.Size = New System.Drawing.Size(286, 30)
        Me.HelpFileToolStripMenuItem.Text = "Help file"
        '
        'AlgDocumentationpdfToolStripMenuItem
        '
        Me.AlgDocumentationpdfToolStripMenuItem.Name = "AlgDocumentationpdfToolStripMenuItem"
        Me.AlgDocumentationpdfToolStripMenuItem.Size = New System.Drawing.Size(286, 30)
        Me.AlgDocumentationpdfToolStripMenuItem.Text = "Alg Documentation (.pdf)"
        '
        'AboutSDToolStripMenuItem
        '
        Me.AboutSDToolStripMenuItem.Name = "AboutSDToolStripMenuItem"
        Me.AboutSDToolStripMenuItem.Size = New System.Drawing.Size(286, 30)
        Me.AboutSDToolStripMenuItem.Text = "About SDAlg"
        '
        'MainTabControl
        '
        Me.MainTabControl.Controls.Add(Me.PreferencesTab)
        Me.MainTabControl.Controls.Add(Me.ResponsesTab)
        Me.MainTabControl.Controls.Add(Me.DosesTab)
        Me.MainTabControl.Controls.Add(Me.BatchTab)
        Me.MainTabControl.Location = New System.Drawing.Point(-9, 37)
        Me.MainTabControl.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(987, 734)
        Me.MainTabControl.TabIndex = 1
        '
        'PreferencesTab
        '
        Me.PreferencesTab.Controls.Add(Me.doubleOption1)
        Me.PreferencesTab.Controls.Add(Me.intOption2)
        Me.PreferencesTab.Controls.Add(Me.PictureBox1)
        Me.PreferencesTab.Controls.Add(Me.GroupBox13)
        Me.PreferencesTab.Controls.Add(Me.descriptionTextBox)
        Me.PreferencesTab.Controls.Add(Me.GroupBox8)
        Me.PreferencesTab.Controls.Add(Me.nameTextBox)
        Me.PreferencesTab.Controls.Add(Me.Label15)
        Me.PreferencesTab.Controls.Add(Me.Label14)
        Me.PreferencesTab.Controls.Add(Me.intOption1)
        Me.PreferencesTab.Controls.Add(Me.linearCheckBox)
        Me.PreferencesTab.Controls.Add(Me.Label12)
        Me.PreferencesTab.Location = New System.Drawing.Point(4, 29)
        Me.PreferencesTab.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PreferencesTab.Name = "PreferencesTab"
        Me.PreferencesTab.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PreferencesTab.Size = New System.Drawing.Size(979, 701)
        Me.PreferencesTab.TabIndex = 3
        Me.PreferencesTab.Text = "Options"
        Me.PreferencesTab.UseVisualStyleBackColor = True
        '
        'doubleOption1
        '
        Me.doubleOption1.Controls.Add(Me.doubleOptionVal)
        Me.doubleOption1.Controls.Add(Me.labelNCF)
        Me.doubleOption1.Controls.Add(Me.doubleOption14)
        Me.doubleOption1.Controls.Add(Me.doubleOption13)
        Me.doubleOption1.Controls.Add(Me.doubleOption12)
        Me.doubleOption1.Controls.Add(Me.doubleOption11)
        Me.doubleOption1.Location = New System.Drawing.Point(390, 474)
        Me.doubleOption1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.doubleOption1.Name = "doubleOption1"
        Me.doubleOption1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.doubleOption1.Size = New System.Drawing.Size(328, 185)
        Me.doubleOption1.TabIndex = 19
        Me.doubleOption1.TabStop = False
        Me.doubleOption1.Text = "doubleOption1"
        Me.doubleOption1.Visible = False
        '
        'doubleOptionVal
        '
        Me.doubleOptionVal.Location = New System.Drawing.Point(75, 129)
        Me.doubleOptionVal.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.doubleOptionVal.Name = "doubleOptionVal"
        Me.doubleOptionVal.Size = New System.Drawing.Size(148, 26)
        Me.doubleOptionVal.TabIndex = 6
        Me.doubleOptionVal.Text = "doubleOptionVal"
        '
        'labelNCF
        '
        Me.labelNCF.AutoSize = True
        Me.labelNCF.Location = New System.Drawing.Point(22, 129)
        Me.labelNCF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.labelNCF.Name = "labelNCF"
        Me.labelNCF.Size = New System.Drawing.Size(41, 20)
        Me.labelNCF.TabIndex = 5
        Me.labelNCF.Text = "NCF"
        '
        'doubleOption14
        '
        Me.doubleOption14.AutoSize = True
        Me.doubleOption14.Location = New System.Drawing.Point(172, 85)
        Me.doubleOption14.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.doubleOption14.Name = "doubleOption14"
        Me.doubleOption14.Size = New System.Drawing.Size(147, 24)
        Me.doubleOption14.TabIndex = 3
        Me.doubleOption14.Text = "doubleOption14"
        Me.doubleOption14.UseVisualStyleBackColor = True
        Me.doubleOption14.Visible = False
        '
        'doubleOption13
        '
        Me.doubleOption13.AutoSize = True
        Me.doubleOption13.Location = New System.Drawing.Point(26, 85)
        Me.doubleOption13.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.doubleOption13.Name = "doubleOption13"
        Me.doubleOption13.Size = New System.Drawing.Size(147, 24)
        Me.doubleOption13.TabIndex = 2
        Me.doubleOption13.Text = "doubleOption13"
        Me.doubleOption13.UseVisualStyleBackColor = True
        Me.doubleOption13.Visible = False
        '
        'doubleOption12
        '
        Me.doubleOption12.AutoSize = True
        Me.doubleOption12.Location = New System.Drawing.Point(172, 32)
        Me.doubleOption12.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.doubleOption12.Name = "doubleOption12"
        Me.doubleOption12.Size = New System.Drawing.Size(147, 24)
        Me.doubleOption12.TabIndex = 1
        Me.doubleOption12.Text = "doubleOption12"
        Me.doubleOption12.UseVisualStyleBackColor = True
        Me.doubleOption12.Visible = False
        '
        'doubleOption11
        '
        Me.doubleOption11.AutoSize = True
        Me.doubleOption11.Checked = True
        Me.doubleOption11.Location = New System.Drawing.Point(26, 32)
        Me.doubleOption11.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.doubleOption11.Name = "doubleOption11"
        Me.doubleOption11.Size = New System.Drawing.Size(147, 24)
        Me.doubleOption11.TabIndex = 0
        Me.doubleOption11.TabStop = True
        Me.doubleOption11.Text = "doubleOption11"
        Me.doubleOption11.UseVisualStyleBackColor = True
        Me.doubleOption11.Visible = False
        '
        'intOption2
        '
        Me.intOption2.Controls.Add(Me.intOption24)
        Me.intOption2.Controls.Add(Me.intOption23)
        Me.intOption2.Controls.Add(Me.intOption22)
        Me.intOption2.Controls.Add(Me.intOption21)
        Me.intOption2.Location = New System.Drawing.Point(57, 538)
        Me.intOption2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.intOption2.Name = "intOption2"
        Me.intOption2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.intOption2.Size = New System.Drawing.Size(315, 120)
        Me.intOption2.TabIndex = 18
        Me.intOption2.TabStop = False
        Me.intOption2.Text = "intOption2"
        Me.intOption2.Visible = False
        '
        'intOption24
        '
        Me.intOption24.AutoSize = True
        Me.intOption24.Location = New System.Drawing.Point(178, 82)
        Me.intOption24.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.intOption24.Name = "intOption24"
        Me.intOption24.Size = New System.Drawing.Size(116, 24)
        Me.intOption24.TabIndex = 3
        Me.intOption24.Text = "intOption24"
        Me.intOption24.UseVisualStyleBackColor = True
        Me.intOption24.Visible = False
        '
        'intOption23
        '
        Me.intOption23.AutoSize = True
        Me.intOption23.Location = New System.Drawing.Point(24, 82)
        Me.intOption23.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.intOption23.Name = "intOption23"
        Me.intOption23.Size = New System.Drawing.Size(116, 24)
        Me.intOption23.TabIndex = 2
        Me.intOption23.Text = "intOption23"
        Me.intOption23.UseVisualStyleBackColor = True
        Me.intOption23.Visible = False
        '
        'intOption22
        '
        Me.intOption22.AutoSize = True
        Me.intOption22.Location = New System.Drawing.Point(178, 29)
        Me.intOption22.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.intOption22.Name = "intOption22"
        Me.intOption22.Size = New System.Drawing.Size(116, 24)
        Me.intOption22.TabIndex = 1
        Me.intOption22.Text = "intOption22"
        Me.intOption22.UseVisualStyleBackColor = True
        Me.intOption22.Visible = False
        '
        'intOption21
        '
        Me.intOption21.AutoSize = True
        Me.intOption21.Checked = True
        Me.intOption21.Location = New System.Drawing.Point(24, 29)
        Me.intOption21.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.intOption21.Name = "intOption21"
        Me.intOption21.Size = New System.Drawing.Size(116, 24)
        Me.intOption21.TabIndex = 0
        Me.intOption21.TabStop = True
        Me.intOption21.Text = "intOption21"
        Me.intOption21.UseVisualStyleBackColor = True
        Me.intOption21.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(594, 212)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(200, 132)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 34
        Me.PictureBox1.TabStop = False
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.bCheckBox)
        Me.GroupBox13.Location = New System.Drawing.Point(56, 243)
        Me.GroupBox13.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox13.Size = New System.Drawing.Size(315, 120)
        Me.GroupBox13.TabIndex = 33
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Adjustments to Responses"
        '
        'bCheckBox
        '
        Me.bCheckBox.Location = New System.Drawing.Point(24, 37)
        Me.bCheckBox.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.bCheckBox.Name = "bCheckBox"
        Me.bCheckBox.Size = New System.Drawing.Size(276, 46)
        Me.bCheckBox.TabIndex = 23
        Me.bCheckBox.Text = "Prompt for Background Values and Correction Factors"
        Me.bCheckBox.UseVisualStyleBackColor = True
        '
        'descriptionTextBox
        '
        Me.descriptionTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.descriptionTextBox.Location = New System.Drawing.Point(56, 55)
        Me.descriptionTextBox.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.descriptionTextBox.Name = "descriptionTextBox"
        Me.descriptionTextBox.Size = New System.Drawing.Size(542, 38)
        Me.descriptionTextBox.TabIndex = 29
        Me.descriptionTextBox.Text = "Description for dose results"
        Me.ToolTip1.SetToolTip(Me.descriptionTextBox, "Enter Description here")
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.SvButton)
        Me.GroupBox8.Controls.Add(Me.remButton)
        Me.GroupBox8.Controls.Add(Me.uSvButton)
        Me.GroupBox8.Controls.Add(Me.mremButton)
        Me.GroupBox8.Location = New System.Drawing.Point(56, 105)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox8.Size = New System.Drawing.Size(388, 69)
        Me.GroupBox8.TabIndex = 31
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Units"
        '
        'SvButton
        '
        Me.SvButton.AutoSize = True
        Me.SvButton.Location = New System.Drawing.Point(308, 23)
        Me.SvButton.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.SvButton.Name = "SvButton"
        Me.SvButton.Size = New System.Drawing.Size(52, 24)
        Me.SvButton.TabIndex = 3
        Me.SvButton.Text = "Sv"
        Me.SvButton.UseVisualStyleBackColor = True
        '
        'remButton
        '
        Me.remButton.AutoSize = True
        Me.remButton.Location = New System.Drawing.Point(135, 23)
        Me.remButton.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.remButton.Name = "remButton"
        Me.remButton.Size = New System.Drawing.Size(61, 24)
        Me.remButton.TabIndex = 2
        Me.remButton.Text = "rem"
        Me.remButton.UseVisualStyleBackColor = True
        '
        'uSvButton
        '
        Me.uSvButton.AutoSize = True
        Me.uSvButton.Location = New System.Drawing.Point(220, 23)
        Me.uSvButton.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.uSvButton.Name = "uSvButton"
        Me.uSvButton.Size = New System.Drawing.Size(61, 24)
        Me.uSvButton.TabIndex = 1
        Me.uSvButton.Text = "uSv"
        Me.uSvButton.UseVisualStyleBackColor = True
        '
        'mremButton
        '
        Me.mremButton.AutoSize = True
        Me.mremButton.Checked = True
        Me.mremButton.Location = New System.Drawing.Point(42, 23)
        Me.mremButton.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mremButton.Name = "mremButton"
        Me.mremButton.Size = New System.Drawing.Size(74, 24)
        Me.mremButton.TabIndex = 0
        Me.mremButton.TabStop = True
        Me.mremButton.Text = "mrem"
        Me.mremButton.UseVisualStyleBackColor = True
        '
        'nameTextBox
        '
        Me.nameTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nameTextBox.Location = New System.Drawing.Point(621, 55)
        Me.nameTextBox.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.nameTextBox.Name = "nameTextBox"
        Me.nameTextBox.Size = New System.Drawing.Size(318, 38)
        Me.nameTextBox.TabIndex = 30
        Me.nameTextBox.Text = "Name, or initials"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(10, 25)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(155, 25)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "Global Options"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(10, 212)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(189, 25)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "Batch File Options"
        '
        'intOption1
        '
        Me.intOption1.Controls.Add(Me.intOption14)
        Me.intOption1.Controls.Add(Me.intOption13)
        Me.intOption1.Controls.Add(Me.intOption12)
        Me.intOption1.Controls.Add(Me.intOption11)
        Me.intOption1.Location = New System.Drawing.Point(56, 409)
        Me.intOption1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.intOption1.Name = "intOption1"
        Me.intOption1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.intOption1.Size = New System.Drawing.Size(315, 120)
        Me.intOption1.TabIndex = 17
        Me.intOption1.TabStop = False
        Me.intOption1.Text = "intOption1"
        Me.intOption1.Visible = False
        '
        'intOption14
        '
        Me.intOption14.AutoSize = True
        Me.intOption14.Location = New System.Drawing.Point(178, 82)
        Me.intOption14.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.intOption14.Name = "intOption14"
        Me.intOption14.Size = New System.Drawing.Size(116, 24)
        Me.intOption14.TabIndex = 3
        Me.intOption14.Text = "intOption14"
        Me.intOption14.UseVisualStyleBackColor = True
        Me.intOption14.Visible = False
        '
        'intOption13
        '
        Me.intOption13.AutoSize = True
        Me.intOption13.Location = New System.Drawing.Point(24, 82)
        Me.intOption13.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.intOption13.Name = "intOption13"
        Me.intOption13.Size = New System.Drawing.Size(116, 24)
        Me.intOption13.TabIndex = 2
        Me.intOption13.Text = "intOption13"
        Me.intOption13.UseVisualStyleBackColor = True
        Me.intOption13.Visible = False
        '
        'intOption12
        '
        Me.intOption12.AutoSize = True
        Me.intOption12.Location = New System.Drawing.Point(178, 29)
        Me.intOption12.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.intOption12.Name = "intOption12"
        Me.intOption12.Size = New System.Drawing.Size(116, 24)
        Me.intOption12.TabIndex = 1
        Me.intOption12.Text = "intOption12"
        Me.intOption12.UseVisualStyleBackColor = True
        Me.intOption12.Visible = False
        '
        'intOption11
        '
        Me.intOption11.AutoSize = True
        Me.intOption11.Checked = True
        Me.intOption11.Location = New System.Drawing.Point(24, 29)
        Me.intOption11.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.intOption11.Name = "intOption11"
        Me.intOption11.Size = New System.Drawing.Size(116, 24)
        Me.intOption11.TabIndex = 0
        Me.intOption11.TabStop = True
        Me.intOption11.Text = "intOption11"
        Me.intOption11.UseVisualStyleBackColor = True
        Me.intOption11.Visible = False
        '
        'linearCheckBox
        '
        Me.linearCheckBox.AutoSize = True
        Me.linearCheckBox.Checked = True
        Me.linearCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.linearCheckBox.Location = New System.Drawing.Point(390, 409)
        Me.linearCheckBox.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.linearCheckBox.Name = "linearCheckBox"
        Me.linearCheckBox.Size = New System.Drawing.Size(249, 24)
        Me.linearCheckBox.TabIndex = 16
        Me.linearCheckBox.Text = "Include linear algorithm results"
        Me.linearCheckBox.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(9, 368)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(184, 25)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "Algorithm Options"
        '
        'ResponsesTab
        '
        Me.ResponsesTab.Controls.Add(Me.Button3)
        Me.ResponsesTab.Controls.Add(Me.ResponsesResultsGroupBox)
        Me.ResponsesTab.Controls.Add(Me.GroupBox3)
        Me.ResponsesTab.Controls.Add(Me.GroupBox2)
        Me.ResponsesTab.Controls.Add(Me.CalculateButton)
        Me.ResponsesTab.Controls.Add(Me.GroupBox1)
        Me.ResponsesTab.Location = New System.Drawing.Point(4, 29)
        Me.ResponsesTab.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ResponsesTab.Name = "ResponsesTab"
        Me.ResponsesTab.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ResponsesTab.Size = New System.Drawing.Size(979, 701)
        Me.ResponsesTab.TabIndex = 0
        Me.ResponsesTab.Text = "Responses"
        Me.ResponsesTab.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(504, 371)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(112, 35)
        Me.Button3.TabIndex = 21
        Me.Button3.Text = "Clear"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ResponsesResultsGroupBox
        '
        Me.ResponsesResultsGroupBox.Controls.Add(Me.detailButton)
        Me.ResponsesResultsGroupBox.Controls.Add(Me.lDeepLabel)
        Me.ResponsesResultsGroupBox.Controls.Add(Me.lEyeLabel)
        Me.ResponsesResultsGroupBox.Controls.Add(Me.lShallowLabel)
        Me.ResponsesResultsGroupBox.Controls.Add(Me.Label13)
        Me.ResponsesResultsGroupBox.Controls.Add(Me.guessLabel)
        Me.ResponsesResultsGroupBox.Controls.Add(Me.deepLabel)
        Me.ResponsesResultsGroupBox.Controls.Add(Me.eyeLabel)
        Me.ResponsesResultsGroupBox.Controls.Add(Me.shallowLabel)
        Me.ResponsesResultsGroupBox.Controls.Add(Me.Label39)
        Me.ResponsesResultsGroupBox.Controls.Add(Me.Label40)
        Me.ResponsesResultsGroupBox.Controls.Add(Me.Label41)
        Me.ResponsesResultsGroupBox.Controls.Add(Me.Label42)
        Me.ResponsesResultsGroupBox.Location = New System.Drawing.Point(68, 440)
        Me.ResponsesResultsGroupBox.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ResponsesResultsGroupBox.Name = "ResponsesResultsGroupBox"
        Me.ResponsesResultsGroupBox.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ResponsesResultsGroupBox.Size = New System.Drawing.Size(858, 195)
        Me.ResponsesResultsGroupBox.TabIndex = 20
        Me.ResponsesResultsGroupBox.TabStop = False
        Me.ResponsesResultsGroupBox.Text = "Results (mrem)"
        Me.ResponsesResultsGroupBox.Visible = False
        '
        'detailButton
        '
        Me.detailButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.detailButton.Location = New System.Drawing.Point(26, 29)
        Me.detailButton.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.detailButton.Name = "detailButton"
        Me.detailButton.Size = New System.Drawing.Size(112, 35)
        Me.detailButton.TabIndex = 24
        Me.detailButton.Text = "Detail..."
        Me.detailButton.UseVisualStyleBackColor = True
        '
        'lDeepLabel
        '
        Me.lDeepLabel.AutoSize = True
        Me.lDeepLabel.Location = New System.Drawing.Point(633, 134)
        Me.lDeepLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lDeepLabel.Name = "lDeepLabel"
        Me.lDeepLabel.Size = New System.Drawing.Size(66, 20)
        Me.lDeepLabel.TabIndex = 27
        Me.lDeepLabel.Text = "Label20"
        '
        'lEyeLabel
        '
        Me.lEyeLabel.AutoSize = True
        Me.lEyeLabel.Location = New System.Drawing.Point(447, 134)
        Me.lEyeLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lEyeLabel.Name = "lEyeLabel"
        Me.lEyeLabel.Size = New System.Drawing.Size(66, 20)
        Me.lEyeLabel.TabIndex = 26
        Me.lEyeLabel.Text = "Label19"
        '
        'lShallowLabel
        '
        Me.lShallowLabel.AutoSize = True
        Me.lShallowLabel.Location = New System.Drawing.Point(255, 134)
        Me.lShallowLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lShallowLabel.Name = "lShallowLabel"
        Me.lShallowLabel.Size = New System.Drawing.Size(66, 20)
        Me.lShallowLabel.TabIndex = 25
        Me.lShallowLabel.Text = "Label18"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(21, 134)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(95, 20)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "Linear Alg"
        '
        'guessLabel
        '
        Me.guessLabel.AutoSize = True
        Me.guessLabel.Location = New System.Drawing.Point(741, 82)
        Me.guessLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.guessLabel.Name = "guessLabel"
        Me.guessLabel.Size = New System.Drawing.Size(66, 20)
        Me.guessLabel.TabIndex = 23
        Me.guessLabel.Text = "Label12"
        '
        'deepLabel
        '
        Me.deepLabel.AutoSize = True
        Me.deepLabel.Location = New System.Drawing.Point(633, 82)
        Me.deepLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.deepLabel.Name = "deepLabel"
        Me.deepLabel.Size = New System.Drawing.Size(66, 20)
        Me.deepLabel.TabIndex = 13
        Me.deepLabel.Text = "Label14"
        '
        'eyeLabel
        '
        Me.eyeLabel.AutoSize = True
        Me.eyeLabel.Location = New System.Drawing.Point(447, 82)
        Me.eyeLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.eyeLabel.Name = "eyeLabel"
        Me.eyeLabel.Size = New System.Drawing.Size(66, 20)
        Me.eyeLabel.TabIndex = 12
        Me.eyeLabel.Text = "Label13"
        '
        'shallowLabel
        '
        Me.shallowLabel.AutoSize = True
        Me.shallowLabel.Location = New System.Drawing.Point(255, 82)
        Me.shallowLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.shallowLabel.Name = "shallowLabel"
        Me.shallowLabel.Size = New System.Drawing.Size(66, 20)
        Me.shallowLabel.TabIndex = 11
        Me.shallowLabel.Text = "Label12"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(21, 82)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(85, 20)
        Me.Label39.TabIndex = 3
        Me.Label39.Text = "Reported"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(633, 14)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(103, 20)
        Me.Label40.TabIndex = 2
        Me.Label40.Text = "Deep Dose"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(447, 14)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(90, 20)
        Me.Label41.TabIndex = 1
        Me.Label41.Text = "Eye Dose"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(255, 14)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(124, 20)
        Me.Label42.TabIndex = 0
        Me.Label42.Text = "Shallow Dose"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.divisorButton)
        Me.GroupBox3.Controls.Add(Me.multiplierButton)
        Me.GroupBox3.Location = New System.Drawing.Point(68, 248)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox3.Size = New System.Drawing.Size(858, 114)
        Me.GroupBox3.TabIndex = 18
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Correction Factor"
        '
        'divisorButton
        '
        Me.divisorButton.AutoSize = True
        Me.divisorButton.Location = New System.Drawing.Point(464, 74)
        Me.divisorButton.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.divisorButton.Name = "divisorButton"
        Me.divisorButton.Size = New System.Drawing.Size(81, 24)
        Me.divisorButton.TabIndex = 17
        Me.divisorButton.Text = "Divisor"
        Me.divisorButton.UseVisualStyleBackColor = True
        '
        'multiplierButton
        '
        Me.multiplierButton.AutoSize = True
        Me.multiplierButton.Checked = True
        Me.multiplierButton.Location = New System.Drawing.Point(183, 74)
        Me.multiplierButton.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.multiplierButton.Name = "multiplierButton"
        Me.multiplierButton.Size = New System.Drawing.Size(96, 24)
        Me.multiplierButton.TabIndex = 16
        Me.multiplierButton.TabStop = True
        Me.multiplierButton.Text = "Multiplier"
        Me.multiplierButton.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(68, 154)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox2.Size = New System.Drawing.Size(858, 85)
        Me.GroupBox2.TabIndex = 17
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Background Values"
        '
        'CalculateButton
        '
        Me.CalculateButton.Location = New System.Drawing.Point(382, 371)
        Me.CalculateButton.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CalculateButton.Name = "CalculateButton"
        Me.CalculateButton.Size = New System.Drawing.Size(112, 35)
        Me.CalculateButton.TabIndex = 8
        Me.CalculateButton.Text = "Process"
        Me.CalculateButton.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(68, 52)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Size = New System.Drawing.Size(858, 85)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Enter Net Element Responses"
        '
        'DosesTab
        '
        Me.DosesTab.Controls.Add(Me.toAddGroupBox)
        Me.DosesTab.Controls.Add(Me.ResultsGroupBox)
        Me.DosesTab.Controls.Add(Me.addDoseButton)
        Me.DosesTab.Controls.Add(Me.GroupBox12)
        Me.DosesTab.Controls.Add(Me.GroupBox11)
        Me.DosesTab.Controls.Add(Me.clearDosesButton)
        Me.DosesTab.Controls.Add(Me.GroupBox10)
        Me.DosesTab.Controls.Add(Me.changeResponseFileButton)
        Me.DosesTab.Controls.Add(Me.currentResponseFileLabel)
        Me.DosesTab.Controls.Add(Me.ElementListBox)
        Me.DosesTab.Location = New System.Drawing.Point(4, 29)
        Me.DosesTab.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DosesTab.Name = "DosesTab"
        Me.DosesTab.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DosesTab.Size = New System.Drawing.Size(979, 701)
        Me.DosesTab.TabIndex = 1
        Me.DosesTab.Text = "Doses"
        Me.DosesTab.UseVisualStyleBackColor = True
        '
        'toAddGroupBox
        '
        Me.toAddGroupBox.Controls.Add(Me.amountToAddTextBox)
        Me.toAddGroupBox.Location = New System.Drawing.Point(382, 37)
        Me.toAddGroupBox.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.toAddGroupBox.Name = "toAddGroupBox"
        Me.toAddGroupBox.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.toAddGroupBox.Size = New System.Drawing.Size(262, 80)
        Me.toAddGroupBox.TabIndex = 14
        Me.toAddGroupBox.TabStop = False
        Me.toAddGroupBox.Text = "Shallow Dose to Add (mrem)"
        '
        'amountToAddTextBox
        '
        Me.amountToAddTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.amountToAddTextBox.Location = New System.Drawing.Point(44, 25)
        Me.amountToAddTextBox.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.amountToAddTextBox.Name = "amountToAddTextBox"
        Me.amountToAddTextBox.Size = New System.Drawing.Size(148, 26)
        Me.amountToAddTextBox.TabIndex = 3
        Me.amountToAddTextBox.Text = "100"
        '
        'ResultsGroupBox
        '
        Me.ResultsGroupBox.Controls.Add(Me.dosesDetailButton)
        Me.ResultsGroupBox.Controls.Add(Me.reportedEnergy)
        Me.ResultsGroupBox.Controls.Add(Me.reportedGuess)
        Me.ResultsGroupBox.Controls.Add(Me.lDiffD)
        Me.ResultsGroupBox.Controls.Add(Me.lDiffE)
        Me.ResultsGroupBox.Controls.Add(Me.lDiffS)
        Me.ResultsGroupBox.Controls.Add(Me.lReportedD)
        Me.ResultsGroupBox.Controls.Add(Me.lReportedE)
        Me.ResultsGroupBox.Controls.Add(Me.lReportedS)
        Me.ResultsGroupBox.Controls.Add(Me.diffD)
        Me.ResultsGroupBox.Controls.Add(Me.diffE)
        Me.ResultsGroupBox.Controls.Add(Me.diffS)
        Me.ResultsGroupBox.Controls.Add(Me.reportedD)
        Me.ResultsGroupBox.Controls.Add(Me.reportedE)
        Me.ResultsGroupBox.Controls.Add(Me.reportedS)
        Me.ResultsGroupBox.Controls.Add(Me.deliveredD)
        Me.ResultsGroupBox.Controls.Add(Me.deliveredE)
        Me.ResultsGroupBox.Controls.Add(Me.deliveredS)
        Me.ResultsGroupBox.Controls.Add(Me.Label11)
        Me.ResultsGroupBox.Controls.Add(Me.Label10)
        Me.ResultsGroupBox.Controls.Add(Me.Label9)
        Me.ResultsGroupBox.Controls.Add(Me.Label8)
        Me.ResultsGroupBox.Controls.Add(Me.Label7)
        Me.ResultsGroupBox.Controls.Add(Me.Label6)
        Me.ResultsGroupBox.Controls.Add(Me.Label5)
        Me.ResultsGroupBox.Controls.Add(Me.Label3)
        Me.ResultsGroupBox.Location = New System.Drawing.Point(51, 423)
        Me.ResultsGroupBox.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ResultsGroupBox.Name = "ResultsGroupBox"
        Me.ResultsGroupBox.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ResultsGroupBox.Size = New System.Drawing.Size(858, 262)
        Me.ResultsGroupBox.TabIndex = 11
        Me.ResultsGroupBox.TabStop = False
        Me.ResultsGroupBox.Text = "Results (mrem)"
        Me.ResultsGroupBox.Visible = False
        '
        'dosesDetailButton
        '
        Me.dosesDetailButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.dosesDetailButton.Location = New System.Drawing.Point(26, 34)
        Me.dosesDetailButton.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dosesDetailButton.Name = "dosesDetailButton"
        Me.dosesDetailButton.Size = New System.Drawing.Size(110, 35)
        Me.dosesDetailButton.TabIndex = 13
        Me.dosesDetailButton.Text = "&Detail"
        Me.dosesDetailButton.UseVisualStyleBackColor = True
        '
        'reportedEnergy
        '
        Me.reportedEnergy.AutoSize = True
        Me.reportedEnergy.Location = New System.Drawing.Point(132, 134)
        Me.reportedEnergy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.reportedEnergy.Name = "reportedEnergy"
        Me.reportedEnergy.Size = New System.Drawing.Size(66, 20)
        Me.reportedEnergy.TabIndex = 24
        Me.reportedEnergy.Text = "Label13"
        '
        'reportedGuess
        '
        Me.reportedGuess.AutoSize = True
        Me.reportedGuess.Location = New System.Drawing.Point(741, 134)
        Me.reportedGuess.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.reportedGuess.Name = "reportedGuess"
        Me.reportedGuess.Size = New System.Drawing.Size(66, 20)
        Me.reportedGuess.TabIndex = 23
        Me.reportedGuess.Text = "Label12"
        '
        'lDiffD
        '
        Me.lDiffD.AutoSize = True
        Me.lDiffD.Location = New System.Drawing.Point(633, 220)
        Me.lDiffD.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lDiffD.Name = "lDiffD"
        Me.lDiffD.Size = New System.Drawing.Size(66, 20)
        Me.lDiffD.TabIndex = 22
        Me.lDiffD.Text = "Label23"
        '
        'lDiffE
        '
        Me.lDiffE.AutoSize = True
        Me.lDiffE.Location = New System.Drawing.Point(447, 220)
        Me.lDiffE.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lDiffE.Name = "lDiffE"
        Me.lDiffE.Size = New System.Drawing.Size(66, 20)
        Me.lDiffE.TabIndex = 21
        Me.lDiffE.Text = "Label22"
        '
        'lDiffS
        '
        Me.lDiffS.AutoSize = True
        Me.lDiffS.Location = New System.Drawing.Point(255, 223)
        Me.lDiffS.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lDiffS.Name = "lDiffS"
        Me.lDiffS.Size = New System.Drawing.Size(66, 20)
        Me.lDiffS.TabIndex = 20
        Me.lDiffS.Text = "Label21"
        '
        'lReportedD
        '
        Me.lReportedD.AutoSize = True
        Me.lReportedD.Location = New System.Drawing.Point(633, 192)
        Me.lReportedD.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lReportedD.Name = "lReportedD"
        Me.lReportedD.Size = New System.Drawing.Size(66, 20)
        Me.lReportedD.TabIndex = 19
        Me.lReportedD.Text = "Label20"
        '
        'lReportedE
        '
        Me.lReportedE.AutoSize = True
        Me.lReportedE.Location = New System.Drawing.Point(447, 192)
        Me.lReportedE.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lReportedE.Name = "lReportedE"
        Me.lReportedE.Size = New System.Drawing.Size(66, 20)
        Me.lReportedE.TabIndex = 18
        Me.lReportedE.Text = "Label19"
        '
        'lReportedS
        '
        Me.lReportedS.AutoSize = True
        Me.lReportedS.Location = New System.Drawing.Point(255, 192)
        Me.lReportedS.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lReportedS.Name = "lReportedS"
        Me.lReportedS.Size = New System.Drawing.Size(66, 20)
        Me.lReportedS.TabIndex = 17
        Me.lReportedS.Text = "Label18"
        '
        'diffD
        '
        Me.diffD.AutoSize = True
        Me.diffD.Location = New System.Drawing.Point(633, 162)
        Me.diffD.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.diffD.Name = "diffD"
        Me.diffD.Size = New System.Drawing.Size(66, 20)
        Me.diffD.TabIndex = 16
        Me.diffD.Text = "Label17"
        '
        'diffE
        '
        Me.diffE.AutoSize = True
        Me.diffE.Location = New System.Drawing.Point(447, 162)
        Me.diffE.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.diffE.Name = "diffE"
        Me.diffE.Size = New System.Drawing.Size(66, 20)
        Me.diffE.TabIndex = 15
        Me.diffE.Text = "Label16"
        '
        'diffS
        '
        Me.diffS.AutoSize = True
        Me.diffS.Location = New System.Drawing.Point(255, 162)
        Me.diffS.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.diffS.Name = "diffS"
        Me.diffS.Size = New System.Drawing.Size(66, 20)
        Me.diffS.TabIndex = 14
        Me.diffS.Text = "Label15"
        '
        'reportedD
        '
        Me.reportedD.AutoSize = True
        Me.reportedD.Location = New System.Drawing.Point(633, 134)
        Me.reportedD.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.reportedD.Name = "reportedD"
        Me.reportedD.Size = New System.Drawing.Size(66, 20)
        Me.reportedD.TabIndex = 13
        Me.reportedD.Text = "Label14"
        '
        'reportedE
        '
        Me.reportedE.AutoSize = True
        Me.reportedE.Location = New System.Drawing.Point(447, 134)
        Me.reportedE.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.reportedE.Name = "reportedE"
        Me.reportedE.Size = New System.Drawing.Size(66, 20)
        Me.reportedE.TabIndex = 12
        Me.reportedE.Text = "Label13"
        '
        'reportedS
        '
        Me.reportedS.AutoSize = True
        Me.reportedS.Location = New System.Drawing.Point(255, 134)
        Me.reportedS.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.reportedS.Name = "reportedS"
        Me.reportedS.Size = New System.Drawing.Size(66, 20)
        Me.reportedS.TabIndex = 11
        Me.reportedS.Text = "Label12"
        '
        'deliveredD
        '
        Me.deliveredD.AutoSize = True
        Me.deliveredD.Location = New System.Drawing.Point(633, 95)
        Me.deliveredD.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.deliveredD.Name = "deliveredD"
        Me.deliveredD.Size = New System.Drawing.Size(66, 20)
        Me.deliveredD.TabIndex = 10
        Me.deliveredD.Text = "Label12"
        '
        'deliveredE
        '
        Me.deliveredE.AutoSize = True
        Me.deliveredE.Location = New System.Drawing.Point(447, 95)
        Me.deliveredE.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.deliveredE.Name = "deliveredE"
        Me.deliveredE.Size = New System.Drawing.Size(66, 20)
        Me.deliveredE.TabIndex = 9
        Me.deliveredE.Text = "Label12"
        '
        'deliveredS
        '
        Me.deliveredS.AutoSize = True
        Me.deliveredS.Location = New System.Drawing.Point(255, 95)
        Me.deliveredS.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.deliveredS.Name = "deliveredS"
        Me.deliveredS.Size = New System.Drawing.Size(66, 20)
        Me.deliveredS.TabIndex = 8
        Me.deliveredS.Text = "Label12"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(45, 220)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(119, 20)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "% discrepancy"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(21, 192)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(95, 20)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "Linear Alg"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(45, 162)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(119, 20)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "% discrepancy"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(21, 95)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(89, 20)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Delivered"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(21, 134)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(85, 20)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Reported"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(633, 42)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(103, 20)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Deep Dose"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(447, 42)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 20)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Eye Dose"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(255, 42)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(124, 20)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Shallow Dose"
        '
        'addDoseButton
        '
        Me.addDoseButton.Location = New System.Drawing.Point(261, 82)
        Me.addDoseButton.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.addDoseButton.Name = "addDoseButton"
        Me.addDoseButton.Size = New System.Drawing.Size(82, 35)
        Me.addDoseButton.TabIndex = 10
        Me.addDoseButton.Text = "&Add"
        Me.addDoseButton.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Location = New System.Drawing.Point(51, 337)
        Me.GroupBox12.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox12.Size = New System.Drawing.Size(858, 77)
        Me.GroupBox12.TabIndex = 9
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Calculated Element Responses "
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.enteredDosesListBox)
        Me.GroupBox11.Controls.Add(Me.enteredNamesListBox)
        Me.GroupBox11.Location = New System.Drawing.Point(382, 126)
        Me.GroupBox11.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox11.Size = New System.Drawing.Size(526, 202)
        Me.GroupBox11.TabIndex = 7
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Summary of Entered Doses (mrem)"
        '
        'enteredDosesListBox
        '
        Me.enteredDosesListBox.FormattingEnabled = True
        Me.enteredDosesListBox.ItemHeight = 20
        Me.enteredDosesListBox.Location = New System.Drawing.Point(342, 29)
        Me.enteredDosesListBox.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.enteredDosesListBox.Name = "enteredDosesListBox"
        Me.enteredDosesListBox.Size = New System.Drawing.Size(169, 144)
        Me.enteredDosesListBox.TabIndex = 1
        '
        'enteredNamesListBox
        '
        Me.enteredNamesListBox.FormattingEnabled = True
        Me.enteredNamesListBox.ItemHeight = 20
        Me.enteredNamesListBox.Location = New System.Drawing.Point(9, 29)
        Me.enteredNamesListBox.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.enteredNamesListBox.Name = "enteredNamesListBox"
        Me.enteredNamesListBox.Size = New System.Drawing.Size(334, 144)
        Me.enteredNamesListBox.TabIndex = 0
        '
        'clearDosesButton
        '
        Me.clearDosesButton.Location = New System.Drawing.Point(261, 175)
        Me.clearDosesButton.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.clearDosesButton.Name = "clearDosesButton"
        Me.clearDosesButton.Size = New System.Drawing.Size(82, 35)
        Me.clearDosesButton.TabIndex = 6
        Me.clearDosesButton.Text = "&Clear"
        Me.clearDosesButton.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.totalDoseLabel)
        Me.GroupBox10.Location = New System.Drawing.Point(654, 37)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox10.Size = New System.Drawing.Size(255, 80)
        Me.GroupBox10.TabIndex = 5
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Total Shallow (mrem)"
        '
        'totalDoseLabel
        '
        Me.totalDoseLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.totalDoseLabel.Location = New System.Drawing.Point(39, 25)
        Me.totalDoseLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.totalDoseLabel.Name = "totalDoseLabel"
        Me.totalDoseLabel.Size = New System.Drawing.Size(186, 34)
        Me.totalDoseLabel.TabIndex = 4
        Me.totalDoseLabel.Text = "0"
        '
        'changeResponseFileButton
        '
        Me.changeResponseFileButton.Location = New System.Drawing.Point(51, 37)
        Me.changeResponseFileButton.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.changeResponseFileButton.Name = "changeResponseFileButton"
        Me.changeResponseFileButton.Size = New System.Drawing.Size(112, 35)
        Me.changeResponseFileButton.TabIndex = 2
        Me.changeResponseFileButton.Text = "Change..."
        Me.changeResponseFileButton.UseVisualStyleBackColor = True
        '
        'currentResponseFileLabel
        '
        Me.currentResponseFileLabel.AutoSize = True
        Me.currentResponseFileLabel.Location = New System.Drawing.Point(46, 12)
        Me.currentResponseFileLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.currentResponseFileLabel.Name = "currentResponseFileLabel"
        Me.currentResponseFileLabel.Size = New System.Drawing.Size(90, 20)
        Me.currentResponseFileLabel.TabIndex = 1
        Me.currentResponseFileLabel.Text = "Current file:"
        '
        'ElementListBox
        '
        Me.ElementListBox.FormattingEnabled = True
        Me.ElementListBox.ItemHeight = 20
        Me.ElementListBox.Location = New System.Drawing.Point(51, 82)
        Me.ElementListBox.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ElementListBox.Name = "ElementListBox"
        Me.ElementListBox.Size = New System.Drawing.Size(178, 244)
        Me.ElementListBox.TabIndex = 0
        '
        'BatchTab
        '
        Me.BatchTab.Controls.Add(Me.Button4)
        Me.BatchTab.Controls.Add(Me.batchOutputLabel)
        Me.BatchTab.Controls.Add(Me.batchOutData)
        Me.BatchTab.Controls.Add(Me.batchInputLabel)
        Me.BatchTab.Controls.Add(Me.batchInData)
        Me.BatchTab.Controls.Add(Me.Button1)
        Me.BatchTab.Controls.Add(Me.Button2)
        Me.BatchTab.Controls.Add(Me.chooseOutFileButton)
        Me.BatchTab.Controls.Add(Me.chooseInFileButton)
        Me.BatchTab.Location = New System.Drawing.Point(4, 29)
        Me.BatchTab.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BatchTab.Name = "BatchTab"
        Me.BatchTab.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BatchTab.Size = New System.Drawing.Size(979, 701)
        Me.BatchTab.TabIndex = 2
        Me.BatchTab.Text = "Batch File"
        Me.BatchTab.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(302, 9)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(201, 35)
        Me.Button4.TabIndex = 14
        Me.Button4.Text = "Paste from clipboard"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'batchOutputLabel
        '
        Me.batchOutputLabel.AutoSize = True
        Me.batchOutputLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.batchOutputLabel.Location = New System.Drawing.Point(21, 340)
        Me.batchOutputLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.batchOutputLabel.Name = "batchOutputLabel"
        Me.batchOutputLabel.Size = New System.Drawing.Size(65, 20)
        Me.batchOutputLabel.TabIndex = 13
        Me.batchOutputLabel.Text = "Output"
        '
        'batchOutData
        '
        Me.batchOutData.AllowUserToAddRows = False
        Me.batchOutData.AllowUserToDeleteRows = False
        Me.batchOutData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.batchOutData.Location = New System.Drawing.Point(64, 374)
        Me.batchOutData.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.batchOutData.Name = "batchOutData"
        Me.batchOutData.ReadOnly = True
        Me.batchOutData.RowHeadersVisible = False
        Me.batchOutData.Size = New System.Drawing.Size(884, 303)
        Me.batchOutData.TabIndex = 12
        '
        'batchInputLabel
        '
        Me.batchInputLabel.AutoSize = True
        Me.batchInputLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.batchInputLabel.Location = New System.Drawing.Point(21, 26)
        Me.batchInputLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.batchInputLabel.Name = "batchInputLabel"
        Me.batchInputLabel.Size = New System.Drawing.Size(50, 20)
        Me.batchInputLabel.TabIndex = 11
        Me.batchInputLabel.Text = "Input"
        '
        'batchInData
        '
        Me.batchInData.AllowUserToAddRows = False
        Me.batchInData.AllowUserToDeleteRows = False
        Me.batchInData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.batchInData.Location = New System.Drawing.Point(64, 55)
        Me.batchInData.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.batchInData.Name = "batchInData"
        Me.batchInData.RowHeadersVisible = False
        Me.batchInData.Size = New System.Drawing.Size(884, 231)
        Me.batchInData.TabIndex = 10
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(318, 311)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(112, 35)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Process"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(591, 311)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(112, 35)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Clear"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'chooseOutFileButton
        '
        Me.chooseOutFileButton.Location = New System.Drawing.Point(440, 311)
        Me.chooseOutFileButton.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chooseOutFileButton.Name = "chooseOutFileButton"
        Me.chooseOutFileButton.Size = New System.Drawing.Size(142, 35)
        Me.chooseOutFileButton.TabIndex = 2
        Me.chooseOutFileButton.Text = "Save output"
        Me.chooseOutFileButton.UseVisualStyleBackColor = True
        '
        'chooseInFileButton
        '
        Me.chooseInFileButton.Location = New System.Drawing.Point(512, 9)
        Me.chooseInFileButton.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chooseInFileButton.Name = "chooseInFileButton"
        Me.chooseInFileButton.Size = New System.Drawing.Size(206, 35)
        Me.chooseInFileButton.TabIndex = 0
        Me.chooseInFileButton.Text = "Select input from file"
        Me.chooseInFileButton.UseVisualStyleBackColor = True
        '
        'inBatchFileDialog
        '
        '
        'outBatchFileDialog
        '
        Me.outBatchFileDialog.Filter = "CSV files (*.csv)|*.csv|All files (*.*)|*.*"
        '
        'responseFileDialog
        '
        Me.responseFileDialog.Filter = "Response files (*dat.csv)|*dat.csv|All files (*.*)|*.*"
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(963, 766)
        Me.Controls.Add(Me.MainTabControl)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.MainTabControl.ResumeLayout(False)
        Me.PreferencesTab.ResumeLayout(False)
        Me.PreferencesTab.PerformLayout()
        Me.doubleOption1.ResumeLayout(False)
        Me.doubleOption1.PerformLayout()
        Me.intOption2.ResumeLayout(False)
        Me.intOption2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.intOption1.ResumeLayout(False)
        Me.intOption1.PerformLayout()
        Me.ResponsesTab.ResumeLayout(False)
        Me.ResponsesResultsGroupBox.ResumeLayout(False)
        Me.ResponsesResultsGroupBox.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.DosesTab.ResumeLayout(False)
        Me.DosesTab.PerformLayout()
        Me.toAddGroupBox.ResumeLayout(False)
        Me.toAddGroupBox.PerformLayout()
        Me.ResultsGroupBox.ResumeLayout(False)
        Me.ResultsGroupBox.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.BatchTab.ResumeLayout(False)
        Me.BatchTab.PerformLayout()
        CType(Me.batchOutData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.batchInData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlgDocumentationpdfToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutSDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents ResponsesTab As System.Windows.Forms.TabPage
    Friend WithEvents DosesTab As System.Windows.Forms.TabPage
    Friend WithEvents BatchTab As System.Windows.Forms.TabPage
    Friend WithEvents PreferencesTab As System.Windows.Forms.TabPage
    Friend WithEvents CalculateButton As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents divisorButton As System.Windows.Forms.RadioButton
    Friend WithEvents multiplierButton As System.Windows.Forms.RadioButton
    Friend WithEvents inBatchFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents chooseOutFileButton As System.Windows.Forms.Button
    Friend WithEvents chooseInFileButton As System.Windows.Forms.Button
    Friend WithEvents outBatchFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ElementListBox As System.Windows.Forms.ListBox
    Friend WithEvents changeResponseFileButton As System.Windows.Forms.Button
    Friend WithEvents currentResponseFileLabel As System.Windows.Forms.Label
    Friend WithEvents responseFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents clearDosesButton As System.Windows.Forms.Button
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents totalDoseLabel As System.Windows.Forms.Label
    Friend WithEvents amountToAddTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents enteredDosesListBox As System.Windows.Forms.ListBox
    Friend WithEvents enteredNamesListBox As System.Windows.Forms.ListBox
    Friend WithEvents addDoseButton As System.Windows.Forms.Button
    Friend WithEvents ResultsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents deliveredE As System.Windows.Forms.Label
    Friend WithEvents deliveredS As System.Windows.Forms.Label
    Friend WithEvents lDiffD As System.Windows.Forms.Label
    Friend WithEvents lDiffE As System.Windows.Forms.Label
    Friend WithEvents lDiffS As System.Windows.Forms.Label
    Friend WithEvents lReportedD As System.Windows.Forms.Label
    Friend WithEvents lReportedE As System.Windows.Forms.Label
    Friend WithEvents lReportedS As System.Windows.Forms.Label
    Friend WithEvents diffD As System.Windows.Forms.Label
    Friend WithEvents diffE As System.Windows.Forms.Label
    Friend WithEvents diffS As System.Windows.Forms.Label
    Friend WithEvents reportedD As System.Windows.Forms.Label
    Friend WithEvents reportedE As System.Windows.Forms.Label
    Friend WithEvents reportedS As System.Windows.Forms.Label
    Friend WithEvents deliveredD As System.Windows.Forms.Label
    Friend WithEvents reportedEnergy As System.Windows.Forms.Label
    Friend WithEvents reportedGuess As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ResponsesResultsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents guessLabel As System.Windows.Forms.Label
    Friend WithEvents deepLabel As System.Windows.Forms.Label
    Friend WithEvents eyeLabel As System.Windows.Forms.Label
    Friend WithEvents shallowLabel As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents intOption1 As System.Windows.Forms.GroupBox
    Friend WithEvents intOption12 As System.Windows.Forms.RadioButton
    Friend WithEvents intOption11 As System.Windows.Forms.RadioButton
    Friend WithEvents linearCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents descriptionTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents SvButton As System.Windows.Forms.RadioButton
    Friend WithEvents remButton As System.Windows.Forms.RadioButton
    Friend WithEvents uSvButton As System.Windows.Forms.RadioButton
    Friend WithEvents mremButton As System.Windows.Forms.RadioButton
    Friend WithEvents nameTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents bCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents NewGroupMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangeProductKeyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents detailButton As System.Windows.Forms.Button
    Friend WithEvents dosesDetailButton As System.Windows.Forms.Button
    Friend WithEvents toAddGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents lDeepLabel As System.Windows.Forms.Label
    Friend WithEvents lEyeLabel As System.Windows.Forms.Label
    Friend WithEvents lShallowLabel As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents intOption2 As System.Windows.Forms.GroupBox
    Friend WithEvents intOption24 As System.Windows.Forms.RadioButton
    Friend WithEvents intOption23 As System.Windows.Forms.RadioButton
    Friend WithEvents intOption22 As System.Windows.Forms.RadioButton
    Friend WithEvents intOption21 As System.Windows.Forms.RadioButton
    Friend WithEvents intOption14 As System.Windows.Forms.RadioButton
    Friend WithEvents intOption13 As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents batchOutData As System.Windows.Forms.DataGridView
    Friend WithEvents batchInputLabel As System.Windows.Forms.Label
    Friend WithEvents batchInData As System.Windows.Forms.DataGridView
    Friend WithEvents batchOutputLabel As System.Windows.Forms.Label
    Friend WithEvents doubleOption1 As System.Windows.Forms.GroupBox
    Friend WithEvents doubleOption14 As System.Windows.Forms.RadioButton
    Friend WithEvents doubleOption13 As System.Windows.Forms.RadioButton
    Friend WithEvents doubleOption12 As System.Windows.Forms.RadioButton
    Friend WithEvents doubleOption11 As System.Windows.Forms.RadioButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents labelNCF As System.Windows.Forms.Label
    Friend WithEvents doubleOptionVal As System.Windows.Forms.TextBox
    Friend WithEvents ChooseOutputVariablesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button4 As System.Windows.Forms.Button


End Class
