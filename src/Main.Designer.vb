<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.ButtonLoad = New System.Windows.Forms.Button()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.ButtonExit = New System.Windows.Forms.Button()
        Me.NumericUpDownAddressPC = New System.Windows.Forms.NumericUpDown()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.LabelLVbecExplanation2 = New System.Windows.Forms.Label()
        Me.LabelLVloadExplanation2 = New System.Windows.Forms.Label()
        Me.LabelLVidleExplanation2 = New System.Windows.Forms.Label()
        Me.LabelLVlostmodelExplanation = New System.Windows.Forms.Label()
        Me.LabelLVbecExplanation1 = New System.Windows.Forms.Label()
        Me.LabelLVloadExplanation1 = New System.Windows.Forms.Label()
        Me.LabelLVidleExplanation1 = New System.Windows.Forms.Label()
        Me.LabellostModelAlarmUnit = New System.Windows.Forms.Label()
        Me.NumericUpDownLocating = New System.Windows.Forms.NumericUpDown()
        Me.LabelLVlost = New System.Windows.Forms.Label()
        Me.LabelLVunitBEC = New System.Windows.Forms.Label()
        Me.TextBoxBEC = New System.Windows.Forms.TextBox()
        Me.LabelLVbec = New System.Windows.Forms.Label()
        Me.LabelLVunitLoad = New System.Windows.Forms.Label()
        Me.TextBoxLoadCell = New System.Windows.Forms.TextBox()
        Me.LabelLVload = New System.Windows.Forms.Label()
        Me.LabelLVunitIdle = New System.Windows.Forms.Label()
        Me.TextBoxIdleCell = New System.Windows.Forms.TextBox()
        Me.LabelLVidle = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.CheckBoxSSflash = New System.Windows.Forms.CheckBox()
        Me.LabelSSflash = New System.Windows.Forms.Label()
        Me.CheckBoxSSlogger = New System.Windows.Forms.CheckBox()
        Me.LabelSSlogger = New System.Windows.Forms.Label()
        Me.LabelPCaddressExplanation = New System.Windows.Forms.Label()
        Me.LabelLSaddressExplanation = New System.Windows.Forms.Label()
        Me.LabelMASTERaddressExplanation = New System.Windows.Forms.Label()
        Me.NumericUpDownMASTERaddressSET = New System.Windows.Forms.NumericUpDown()
        Me.LabelASaddressMASTER = New System.Windows.Forms.Label()
        Me.NumericUpDownPCaddressSET = New System.Windows.Forms.NumericUpDown()
        Me.LabelASaddressPC = New System.Windows.Forms.Label()
        Me.NumericUpDownLSaddressSET = New System.Windows.Forms.NumericUpDown()
        Me.LabelASaddressLS = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.MIradioButtonLanguageGerman = New System.Windows.Forms.RadioButton()
        Me.MIradioButtonLanguageEnglish = New System.Windows.Forms.RadioButton()
        Me.LabelMIlanguageSetting = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.LabelMIhardwareLabel = New System.Windows.Forms.Label()
        Me.LabelMIhardware = New System.Windows.Forms.Label()
        Me.LabelMIflightcounter = New System.Windows.Forms.Label()
        Me.LabelMIflightcounterLabel = New System.Windows.Forms.Label()
        Me.LabelMIserialnumberLabel = New System.Windows.Forms.Label()
        Me.LabelMIserialnumber = New System.Windows.Forms.Label()
        Me.LabelMIfirmware = New System.Windows.Forms.Label()
        Me.LabelMIfirmwareLabel = New System.Windows.Forms.Label()
        Me.LabelMIdescription = New System.Windows.Forms.Label()
        Me.LabelMIinfo3 = New System.Windows.Forms.Label()
        Me.LinkLabelMI = New System.Windows.Forms.LinkLabel()
        Me.LabelMIinfo5 = New System.Windows.Forms.Label()
        Me.LabelMIinfo4 = New System.Windows.Forms.Label()
        Me.LabelMIinfo1 = New System.Windows.Forms.Label()
        Me.LabelMIdescriptionLabel = New System.Windows.Forms.Label()
        Me.LabelMIpcVersion = New System.Windows.Forms.Label()
        Me.ButtonAdmin = New System.Windows.Forms.Button()
        Me.LabelPort1 = New System.Windows.Forms.Label()
        Me.ComboBoxPort = New System.Windows.Forms.ComboBox()
        Me.LabelPort2 = New System.Windows.Forms.Label()
        Me.LabelBusAddress = New System.Windows.Forms.Label()
        Me.LabelAddressPC = New System.Windows.Forms.Label()
        Me.NumericUpDownAddressLS = New System.Windows.Forms.NumericUpDown()
        Me.LabelAddressLS = New System.Windows.Forms.Label()
        Me.ButtonScan = New System.Windows.Forms.Button()
        Me.LabelSearching = New System.Windows.Forms.Label()
        Me.ProgressBarBus = New System.Windows.Forms.ProgressBar()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.NumericUpDownAddressPC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.NumericUpDownLocating, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.NumericUpDownMASTERaddressSET, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownPCaddressSET, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownLSaddressSET, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownAddressLS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonLoad
        '
        Me.ButtonLoad.Location = New System.Drawing.Point(392, 304)
        Me.ButtonLoad.Name = "ButtonLoad"
        Me.ButtonLoad.Size = New System.Drawing.Size(75, 23)
        Me.ButtonLoad.TabIndex = 3
        Me.ButtonLoad.Text = "Load"
        Me.ButtonLoad.UseVisualStyleBackColor = True
        '
        'ButtonSave
        '
        Me.ButtonSave.Location = New System.Drawing.Point(473, 304)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(75, 23)
        Me.ButtonSave.TabIndex = 4
        Me.ButtonSave.Text = "Save"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'ButtonExit
        '
        Me.ButtonExit.Location = New System.Drawing.Point(554, 304)
        Me.ButtonExit.Name = "ButtonExit"
        Me.ButtonExit.Size = New System.Drawing.Size(75, 23)
        Me.ButtonExit.TabIndex = 5
        Me.ButtonExit.Text = "Exit"
        Me.ButtonExit.UseVisualStyleBackColor = True
        '
        'NumericUpDownAddressPC
        '
        Me.NumericUpDownAddressPC.Location = New System.Drawing.Point(150, 305)
        Me.NumericUpDownAddressPC.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDownAddressPC.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownAddressPC.Name = "NumericUpDownAddressPC"
        Me.NumericUpDownAddressPC.Size = New System.Drawing.Size(50, 20)
        Me.NumericUpDownAddressPC.TabIndex = 6
        Me.NumericUpDownAddressPC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownAddressPC.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(150, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(480, 249)
        Me.TabControl1.TabIndex = 8
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.LabelLVbecExplanation2)
        Me.TabPage2.Controls.Add(Me.LabelLVloadExplanation2)
        Me.TabPage2.Controls.Add(Me.LabelLVidleExplanation2)
        Me.TabPage2.Controls.Add(Me.LabelLVlostmodelExplanation)
        Me.TabPage2.Controls.Add(Me.LabelLVbecExplanation1)
        Me.TabPage2.Controls.Add(Me.LabelLVloadExplanation1)
        Me.TabPage2.Controls.Add(Me.LabelLVidleExplanation1)
        Me.TabPage2.Controls.Add(Me.LabellostModelAlarmUnit)
        Me.TabPage2.Controls.Add(Me.NumericUpDownLocating)
        Me.TabPage2.Controls.Add(Me.LabelLVlost)
        Me.TabPage2.Controls.Add(Me.LabelLVunitBEC)
        Me.TabPage2.Controls.Add(Me.TextBoxBEC)
        Me.TabPage2.Controls.Add(Me.LabelLVbec)
        Me.TabPage2.Controls.Add(Me.LabelLVunitLoad)
        Me.TabPage2.Controls.Add(Me.TextBoxLoadCell)
        Me.TabPage2.Controls.Add(Me.LabelLVload)
        Me.TabPage2.Controls.Add(Me.LabelLVunitIdle)
        Me.TabPage2.Controls.Add(Me.TextBoxIdleCell)
        Me.TabPage2.Controls.Add(Me.LabelLVidle)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(472, 223)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Limit Values"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'LabelLVbecExplanation2
        '
        Me.LabelLVbecExplanation2.AutoSize = True
        Me.LabelLVbecExplanation2.Location = New System.Drawing.Point(154, 142)
        Me.LabelLVbecExplanation2.Name = "LabelLVbecExplanation2"
        Me.LabelLVbecExplanation2.Size = New System.Drawing.Size(259, 13)
        Me.LabelLVbecExplanation2.TabIndex = 18
        Me.LabelLVbecExplanation2.Text = "(Enabled if saved by PC SW only; Granularity: 0.03 V)"
        '
        'LabelLVloadExplanation2
        '
        Me.LabelLVloadExplanation2.AutoSize = True
        Me.LabelLVloadExplanation2.Location = New System.Drawing.Point(154, 90)
        Me.LabelLVloadExplanation2.Name = "LabelLVloadExplanation2"
        Me.LabelLVloadExplanation2.Size = New System.Drawing.Size(100, 13)
        Me.LabelLVloadExplanation2.TabIndex = 17
        Me.LabelLVloadExplanation2.Text = "(Granularity: 0.03 V)"
        '
        'LabelLVidleExplanation2
        '
        Me.LabelLVidleExplanation2.AutoSize = True
        Me.LabelLVidleExplanation2.Location = New System.Drawing.Point(154, 38)
        Me.LabelLVidleExplanation2.Name = "LabelLVidleExplanation2"
        Me.LabelLVidleExplanation2.Size = New System.Drawing.Size(309, 13)
        Me.LabelLVidleExplanation2.TabIndex = 16
        Me.LabelLVidleExplanation2.Text = "(Different from load threshold in PC SW only; Granularity: 0.03 V)"
        '
        'LabelLVlostmodelExplanation
        '
        Me.LabelLVlostmodelExplanation.AutoSize = True
        Me.LabelLVlostmodelExplanation.Location = New System.Drawing.Point(154, 195)
        Me.LabelLVlostmodelExplanation.Name = "LabelLVlostmodelExplanation"
        Me.LabelLVlostmodelExplanation.Size = New System.Drawing.Size(189, 13)
        Me.LabelLVlostmodelExplanation.TabIndex = 15
        Me.LabelLVlostmodelExplanation.Text = "Alarm if operation time above threshold"
        '
        'LabelLVbecExplanation1
        '
        Me.LabelLVbecExplanation1.AutoSize = True
        Me.LabelLVbecExplanation1.Location = New System.Drawing.Point(154, 127)
        Me.LabelLVbecExplanation1.Name = "LabelLVbecExplanation1"
        Me.LabelLVbecExplanation1.Size = New System.Drawing.Size(225, 13)
        Me.LabelLVbecExplanation1.TabIndex = 14
        Me.LabelLVbecExplanation1.Text = "Alarm if BEC supply once below load threshold"
        '
        'LabelLVloadExplanation1
        '
        Me.LabelLVloadExplanation1.AutoSize = True
        Me.LabelLVloadExplanation1.Location = New System.Drawing.Point(154, 75)
        Me.LabelLVloadExplanation1.Name = "LabelLVloadExplanation1"
        Me.LabelLVloadExplanation1.Size = New System.Drawing.Size(203, 13)
        Me.LabelLVloadExplanation1.TabIndex = 13
        Me.LabelLVloadExplanation1.Text = "Alarm if battery once below load threshold"
        '
        'LabelLVidleExplanation1
        '
        Me.LabelLVidleExplanation1.AutoSize = True
        Me.LabelLVidleExplanation1.Location = New System.Drawing.Point(154, 23)
        Me.LabelLVidleExplanation1.Name = "LabelLVidleExplanation1"
        Me.LabelLVidleExplanation1.Size = New System.Drawing.Size(283, 13)
        Me.LabelLVidleExplanation1.TabIndex = 12
        Me.LabelLVidleExplanation1.Text = "Warning if battery never above idle threshold for some time"
        '
        'LabellostModelAlarmUnit
        '
        Me.LabellostModelAlarmUnit.AutoSize = True
        Me.LabellostModelAlarmUnit.Location = New System.Drawing.Point(67, 195)
        Me.LabellostModelAlarmUnit.Name = "LabellostModelAlarmUnit"
        Me.LabellostModelAlarmUnit.Size = New System.Drawing.Size(43, 13)
        Me.LabellostModelAlarmUnit.TabIndex = 11
        Me.LabellostModelAlarmUnit.Text = "minutes"
        '
        'NumericUpDownLocating
        '
        Me.NumericUpDownLocating.Location = New System.Drawing.Point(11, 188)
        Me.NumericUpDownLocating.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDownLocating.Name = "NumericUpDownLocating"
        Me.NumericUpDownLocating.Size = New System.Drawing.Size(50, 20)
        Me.NumericUpDownLocating.TabIndex = 10
        Me.NumericUpDownLocating.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelLVlost
        '
        Me.LabelLVlost.AutoSize = True
        Me.LabelLVlost.Location = New System.Drawing.Point(10, 171)
        Me.LabelLVlost.Name = "LabelLVlost"
        Me.LabelLVlost.Size = New System.Drawing.Size(114, 13)
        Me.LabelLVlost.TabIndex = 9
        Me.LabelLVlost.Text = "Lost model alarm timer:"
        '
        'LabelLVunitBEC
        '
        Me.LabelLVunitBEC.AutoSize = True
        Me.LabelLVunitBEC.Location = New System.Drawing.Point(67, 142)
        Me.LabelLVunitBEC.Name = "LabelLVunitBEC"
        Me.LabelLVunitBEC.Size = New System.Drawing.Size(14, 13)
        Me.LabelLVunitBEC.TabIndex = 8
        Me.LabelLVunitBEC.Text = "V"
        '
        'TextBoxBEC
        '
        Me.TextBoxBEC.Location = New System.Drawing.Point(11, 135)
        Me.TextBoxBEC.Name = "TextBoxBEC"
        Me.TextBoxBEC.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxBEC.TabIndex = 7
        Me.TextBoxBEC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelLVbec
        '
        Me.LabelLVbec.AutoSize = True
        Me.LabelLVbec.Location = New System.Drawing.Point(10, 119)
        Me.LabelLVbec.Name = "LabelLVbec"
        Me.LabelLVbec.Size = New System.Drawing.Size(115, 13)
        Me.LabelLVbec.TabIndex = 6
        Me.LabelLVbec.Text = "BEC voltage threshold:"
        '
        'LabelLVunitLoad
        '
        Me.LabelLVunitLoad.AutoSize = True
        Me.LabelLVunitLoad.Location = New System.Drawing.Point(67, 90)
        Me.LabelLVunitLoad.Name = "LabelLVunitLoad"
        Me.LabelLVunitLoad.Size = New System.Drawing.Size(14, 13)
        Me.LabelLVunitLoad.TabIndex = 5
        Me.LabelLVunitLoad.Text = "V"
        '
        'TextBoxLoadCell
        '
        Me.TextBoxLoadCell.Location = New System.Drawing.Point(11, 83)
        Me.TextBoxLoadCell.Name = "TextBoxLoadCell"
        Me.TextBoxLoadCell.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxLoadCell.TabIndex = 4
        Me.TextBoxLoadCell.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelLVload
        '
        Me.LabelLVload.AutoSize = True
        Me.LabelLVload.Location = New System.Drawing.Point(10, 67)
        Me.LabelLVload.Name = "LabelLVload"
        Me.LabelLVload.Size = New System.Drawing.Size(137, 13)
        Me.LabelLVload.TabIndex = 3
        Me.LabelLVload.Text = "Load cell voltage threshold:"
        '
        'LabelLVunitIdle
        '
        Me.LabelLVunitIdle.AutoSize = True
        Me.LabelLVunitIdle.Location = New System.Drawing.Point(67, 38)
        Me.LabelLVunitIdle.Name = "LabelLVunitIdle"
        Me.LabelLVunitIdle.Size = New System.Drawing.Size(14, 13)
        Me.LabelLVunitIdle.TabIndex = 2
        Me.LabelLVunitIdle.Text = "V"
        '
        'TextBoxIdleCell
        '
        Me.TextBoxIdleCell.Location = New System.Drawing.Point(11, 31)
        Me.TextBoxIdleCell.Name = "TextBoxIdleCell"
        Me.TextBoxIdleCell.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxIdleCell.TabIndex = 1
        Me.TextBoxIdleCell.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelLVidle
        '
        Me.LabelLVidle.AutoSize = True
        Me.LabelLVidle.Location = New System.Drawing.Point(10, 15)
        Me.LabelLVidle.Name = "LabelLVidle"
        Me.LabelLVidle.Size = New System.Drawing.Size(130, 13)
        Me.LabelLVidle.TabIndex = 0
        Me.LabelLVidle.Text = "Idle cell voltage threshold:"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.CheckBoxSSflash)
        Me.TabPage4.Controls.Add(Me.LabelSSflash)
        Me.TabPage4.Controls.Add(Me.CheckBoxSSlogger)
        Me.TabPage4.Controls.Add(Me.LabelSSlogger)
        Me.TabPage4.Controls.Add(Me.LabelPCaddressExplanation)
        Me.TabPage4.Controls.Add(Me.LabelLSaddressExplanation)
        Me.TabPage4.Controls.Add(Me.LabelMASTERaddressExplanation)
        Me.TabPage4.Controls.Add(Me.NumericUpDownMASTERaddressSET)
        Me.TabPage4.Controls.Add(Me.LabelASaddressMASTER)
        Me.TabPage4.Controls.Add(Me.NumericUpDownPCaddressSET)
        Me.TabPage4.Controls.Add(Me.LabelASaddressPC)
        Me.TabPage4.Controls.Add(Me.NumericUpDownLSaddressSET)
        Me.TabPage4.Controls.Add(Me.LabelASaddressLS)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(472, 223)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Address Settings"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'CheckBoxSSflash
        '
        Me.CheckBoxSSflash.AutoSize = True
        Me.CheckBoxSSflash.Location = New System.Drawing.Point(155, 196)
        Me.CheckBoxSSflash.Name = "CheckBoxSSflash"
        Me.CheckBoxSSflash.Size = New System.Drawing.Size(134, 17)
        Me.CheckBoxSSflash.TabIndex = 12
        Me.CheckBoxSSflash.Text = "Boarding flash enabled"
        Me.CheckBoxSSflash.UseVisualStyleBackColor = True
        '
        'LabelSSflash
        '
        Me.LabelSSflash.AutoSize = True
        Me.LabelSSflash.Location = New System.Drawing.Point(154, 180)
        Me.LabelSSflash.Name = "LabelSSflash"
        Me.LabelSSflash.Size = New System.Drawing.Size(77, 13)
        Me.LabelSSflash.TabIndex = 11
        Me.LabelSSflash.Text = "Boarding flash:"
        '
        'CheckBoxSSlogger
        '
        Me.CheckBoxSSlogger.AutoSize = True
        Me.CheckBoxSSlogger.Location = New System.Drawing.Point(11, 196)
        Me.CheckBoxSSlogger.Name = "CheckBoxSSlogger"
        Me.CheckBoxSSlogger.Size = New System.Drawing.Size(100, 17)
        Me.CheckBoxSSlogger.TabIndex = 10
        Me.CheckBoxSSlogger.Text = "Logger enabled"
        Me.CheckBoxSSlogger.UseVisualStyleBackColor = True
        '
        'LabelSSlogger
        '
        Me.LabelSSlogger.AutoSize = True
        Me.LabelSSlogger.Location = New System.Drawing.Point(10, 180)
        Me.LabelSSlogger.Name = "LabelSSlogger"
        Me.LabelSSlogger.Size = New System.Drawing.Size(43, 13)
        Me.LabelSSlogger.TabIndex = 9
        Me.LabelSSlogger.Text = "Logger:"
        '
        'LabelPCaddressExplanation
        '
        Me.LabelPCaddressExplanation.AutoSize = True
        Me.LabelPCaddressExplanation.Location = New System.Drawing.Point(154, 90)
        Me.LabelPCaddressExplanation.Name = "LabelPCaddressExplanation"
        Me.LabelPCaddressExplanation.Size = New System.Drawing.Size(139, 13)
        Me.LabelPCaddressExplanation.TabIndex = 8
        Me.LabelPCaddressExplanation.Text = "PC address (stored in saver)"
        '
        'LabelLSaddressExplanation
        '
        Me.LabelLSaddressExplanation.AutoSize = True
        Me.LabelLSaddressExplanation.Location = New System.Drawing.Point(154, 38)
        Me.LabelLSaddressExplanation.Name = "LabelLSaddressExplanation"
        Me.LabelLSaddressExplanation.Size = New System.Drawing.Size(138, 13)
        Me.LabelLSaddressExplanation.TabIndex = 7
        Me.LabelLSaddressExplanation.Text = "LS address (stored in saver)"
        '
        'LabelMASTERaddressExplanation
        '
        Me.LabelMASTERaddressExplanation.AutoSize = True
        Me.LabelMASTERaddressExplanation.Location = New System.Drawing.Point(154, 142)
        Me.LabelMASTERaddressExplanation.Name = "LabelMASTERaddressExplanation"
        Me.LabelMASTERaddressExplanation.Size = New System.Drawing.Size(203, 13)
        Me.LabelMASTERaddressExplanation.TabIndex = 6
        Me.LabelMASTERaddressExplanation.Text = "(Master LS address: Not supported so far)"
        '
        'NumericUpDownMASTERaddressSET
        '
        Me.NumericUpDownMASTERaddressSET.Location = New System.Drawing.Point(11, 135)
        Me.NumericUpDownMASTERaddressSET.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDownMASTERaddressSET.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownMASTERaddressSET.Name = "NumericUpDownMASTERaddressSET"
        Me.NumericUpDownMASTERaddressSET.Size = New System.Drawing.Size(50, 20)
        Me.NumericUpDownMASTERaddressSET.TabIndex = 5
        Me.NumericUpDownMASTERaddressSET.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownMASTERaddressSET.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LabelASaddressMASTER
        '
        Me.LabelASaddressMASTER.AutoSize = True
        Me.LabelASaddressMASTER.Location = New System.Drawing.Point(10, 119)
        Me.LabelASaddressMASTER.Name = "LabelASaddressMASTER"
        Me.LabelASaddressMASTER.Size = New System.Drawing.Size(130, 13)
        Me.LabelASaddressMASTER.TabIndex = 4
        Me.LabelASaddressMASTER.Text = "Bus address of master LS:"
        '
        'NumericUpDownPCaddressSET
        '
        Me.NumericUpDownPCaddressSET.Location = New System.Drawing.Point(11, 83)
        Me.NumericUpDownPCaddressSET.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDownPCaddressSET.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownPCaddressSET.Name = "NumericUpDownPCaddressSET"
        Me.NumericUpDownPCaddressSET.Size = New System.Drawing.Size(50, 20)
        Me.NumericUpDownPCaddressSET.TabIndex = 3
        Me.NumericUpDownPCaddressSET.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownPCaddressSET.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LabelASaddressPC
        '
        Me.LabelASaddressPC.AutoSize = True
        Me.LabelASaddressPC.Location = New System.Drawing.Point(10, 67)
        Me.LabelASaddressPC.Name = "LabelASaddressPC"
        Me.LabelASaddressPC.Size = New System.Drawing.Size(97, 13)
        Me.LabelASaddressPC.TabIndex = 2
        Me.LabelASaddressPC.Text = "Bus address of PC:"
        '
        'NumericUpDownLSaddressSET
        '
        Me.NumericUpDownLSaddressSET.Location = New System.Drawing.Point(11, 31)
        Me.NumericUpDownLSaddressSET.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDownLSaddressSET.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownLSaddressSET.Name = "NumericUpDownLSaddressSET"
        Me.NumericUpDownLSaddressSET.Size = New System.Drawing.Size(50, 20)
        Me.NumericUpDownLSaddressSET.TabIndex = 1
        Me.NumericUpDownLSaddressSET.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownLSaddressSET.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LabelASaddressLS
        '
        Me.LabelASaddressLS.AutoSize = True
        Me.LabelASaddressLS.Location = New System.Drawing.Point(10, 15)
        Me.LabelASaddressLS.Name = "LabelASaddressLS"
        Me.LabelASaddressLS.Size = New System.Drawing.Size(96, 13)
        Me.LabelASaddressLS.TabIndex = 0
        Me.LabelASaddressLS.Text = "Bus address of LS:"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.MIradioButtonLanguageGerman)
        Me.TabPage5.Controls.Add(Me.MIradioButtonLanguageEnglish)
        Me.TabPage5.Controls.Add(Me.LabelMIlanguageSetting)
        Me.TabPage5.Controls.Add(Me.PictureBox2)
        Me.TabPage5.Controls.Add(Me.LabelMIhardwareLabel)
        Me.TabPage5.Controls.Add(Me.LabelMIhardware)
        Me.TabPage5.Controls.Add(Me.LabelMIflightcounter)
        Me.TabPage5.Controls.Add(Me.LabelMIflightcounterLabel)
        Me.TabPage5.Controls.Add(Me.LabelMIserialnumberLabel)
        Me.TabPage5.Controls.Add(Me.LabelMIserialnumber)
        Me.TabPage5.Controls.Add(Me.LabelMIfirmware)
        Me.TabPage5.Controls.Add(Me.LabelMIfirmwareLabel)
        Me.TabPage5.Controls.Add(Me.LabelMIdescription)
        Me.TabPage5.Controls.Add(Me.LabelMIinfo3)
        Me.TabPage5.Controls.Add(Me.LinkLabelMI)
        Me.TabPage5.Controls.Add(Me.LabelMIinfo5)
        Me.TabPage5.Controls.Add(Me.LabelMIinfo4)
        Me.TabPage5.Controls.Add(Me.LabelMIinfo1)
        Me.TabPage5.Controls.Add(Me.LabelMIdescriptionLabel)
        Me.TabPage5.Controls.Add(Me.LabelMIpcVersion)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(472, 223)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Module Info"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'MIradioButtonLanguageGerman
        '
        Me.MIradioButtonLanguageGerman.AutoSize = True
        Me.MIradioButtonLanguageGerman.Location = New System.Drawing.Point(265, 45)
        Me.MIradioButtonLanguageGerman.Name = "MIradioButtonLanguageGerman"
        Me.MIradioButtonLanguageGerman.Size = New System.Drawing.Size(62, 17)
        Me.MIradioButtonLanguageGerman.TabIndex = 19
        Me.MIradioButtonLanguageGerman.TabStop = True
        Me.MIradioButtonLanguageGerman.Text = "German"
        Me.MIradioButtonLanguageGerman.UseVisualStyleBackColor = True
        '
        'MIradioButtonLanguageEnglish
        '
        Me.MIradioButtonLanguageEnglish.AutoSize = True
        Me.MIradioButtonLanguageEnglish.Location = New System.Drawing.Point(265, 30)
        Me.MIradioButtonLanguageEnglish.Name = "MIradioButtonLanguageEnglish"
        Me.MIradioButtonLanguageEnglish.Size = New System.Drawing.Size(59, 17)
        Me.MIradioButtonLanguageEnglish.TabIndex = 18
        Me.MIradioButtonLanguageEnglish.TabStop = True
        Me.MIradioButtonLanguageEnglish.Text = "English"
        Me.MIradioButtonLanguageEnglish.UseVisualStyleBackColor = True
        '
        'LabelMIlanguageSetting
        '
        Me.LabelMIlanguageSetting.AutoSize = True
        Me.LabelMIlanguageSetting.Location = New System.Drawing.Point(261, 15)
        Me.LabelMIlanguageSetting.Name = "LabelMIlanguageSetting"
        Me.LabelMIlanguageSetting.Size = New System.Drawing.Size(58, 13)
        Me.LabelMIlanguageSetting.TabIndex = 17
        Me.LabelMIlanguageSetting.Text = "Language:"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.prinovio_logo
        Me.PictureBox2.Location = New System.Drawing.Point(260, 147)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(196, 62)
        Me.PictureBox2.TabIndex = 16
        Me.PictureBox2.TabStop = False
        '
        'LabelMIhardwareLabel
        '
        Me.LabelMIhardwareLabel.AutoSize = True
        Me.LabelMIhardwareLabel.Location = New System.Drawing.Point(10, 30)
        Me.LabelMIhardwareLabel.Name = "LabelMIhardwareLabel"
        Me.LabelMIhardwareLabel.Size = New System.Drawing.Size(93, 13)
        Me.LabelMIhardwareLabel.TabIndex = 15
        Me.LabelMIhardwareLabel.Text = "Hardware version:"
        '
        'LabelMIhardware
        '
        Me.LabelMIhardware.AutoSize = True
        Me.LabelMIhardware.Location = New System.Drawing.Point(120, 30)
        Me.LabelMIhardware.Name = "LabelMIhardware"
        Me.LabelMIhardware.Size = New System.Drawing.Size(73, 13)
        Me.LabelMIhardware.TabIndex = 14
        Me.LabelMIhardware.Text = "[not available]"
        '
        'LabelMIflightcounter
        '
        Me.LabelMIflightcounter.AutoSize = True
        Me.LabelMIflightcounter.Location = New System.Drawing.Point(120, 75)
        Me.LabelMIflightcounter.Name = "LabelMIflightcounter"
        Me.LabelMIflightcounter.Size = New System.Drawing.Size(73, 13)
        Me.LabelMIflightcounter.TabIndex = 13
        Me.LabelMIflightcounter.Text = "[not available]"
        '
        'LabelMIflightcounterLabel
        '
        Me.LabelMIflightcounterLabel.AutoSize = True
        Me.LabelMIflightcounterLabel.Location = New System.Drawing.Point(10, 75)
        Me.LabelMIflightcounterLabel.Name = "LabelMIflightcounterLabel"
        Me.LabelMIflightcounterLabel.Size = New System.Drawing.Size(74, 13)
        Me.LabelMIflightcounterLabel.TabIndex = 12
        Me.LabelMIflightcounterLabel.Text = "Flight counter:"
        '
        'LabelMIserialnumberLabel
        '
        Me.LabelMIserialnumberLabel.AutoSize = True
        Me.LabelMIserialnumberLabel.Location = New System.Drawing.Point(10, 60)
        Me.LabelMIserialnumberLabel.Name = "LabelMIserialnumberLabel"
        Me.LabelMIserialnumberLabel.Size = New System.Drawing.Size(74, 13)
        Me.LabelMIserialnumberLabel.TabIndex = 11
        Me.LabelMIserialnumberLabel.Text = "Serial number:"
        '
        'LabelMIserialnumber
        '
        Me.LabelMIserialnumber.AutoSize = True
        Me.LabelMIserialnumber.Location = New System.Drawing.Point(120, 60)
        Me.LabelMIserialnumber.Name = "LabelMIserialnumber"
        Me.LabelMIserialnumber.Size = New System.Drawing.Size(73, 13)
        Me.LabelMIserialnumber.TabIndex = 10
        Me.LabelMIserialnumber.Text = "[not available]"
        '
        'LabelMIfirmware
        '
        Me.LabelMIfirmware.AutoSize = True
        Me.LabelMIfirmware.Location = New System.Drawing.Point(120, 45)
        Me.LabelMIfirmware.Name = "LabelMIfirmware"
        Me.LabelMIfirmware.Size = New System.Drawing.Size(73, 13)
        Me.LabelMIfirmware.TabIndex = 9
        Me.LabelMIfirmware.Text = "[not available]"
        '
        'LabelMIfirmwareLabel
        '
        Me.LabelMIfirmwareLabel.AutoSize = True
        Me.LabelMIfirmwareLabel.Location = New System.Drawing.Point(10, 45)
        Me.LabelMIfirmwareLabel.Name = "LabelMIfirmwareLabel"
        Me.LabelMIfirmwareLabel.Size = New System.Drawing.Size(89, 13)
        Me.LabelMIfirmwareLabel.TabIndex = 8
        Me.LabelMIfirmwareLabel.Text = "Firmware version:"
        '
        'LabelMIdescription
        '
        Me.LabelMIdescription.AutoSize = True
        Me.LabelMIdescription.Location = New System.Drawing.Point(120, 15)
        Me.LabelMIdescription.Name = "LabelMIdescription"
        Me.LabelMIdescription.Size = New System.Drawing.Size(73, 13)
        Me.LabelMIdescription.TabIndex = 7
        Me.LabelMIdescription.Text = "[not available]"
        '
        'LabelMIinfo3
        '
        Me.LabelMIinfo3.AutoSize = True
        Me.LabelMIinfo3.Location = New System.Drawing.Point(10, 148)
        Me.LabelMIinfo3.Name = "LabelMIinfo3"
        Me.LabelMIinfo3.Size = New System.Drawing.Size(153, 13)
        Me.LabelMIinfo3.TabIndex = 6
        Me.LabelMIinfo3.Text = "Latest news on the homepage:"
        '
        'LinkLabelMI
        '
        Me.LinkLabelMI.AutoSize = True
        Me.LinkLabelMI.Location = New System.Drawing.Point(10, 161)
        Me.LinkLabelMI.Name = "LinkLabelMI"
        Me.LinkLabelMI.Size = New System.Drawing.Size(110, 13)
        Me.LinkLabelMI.TabIndex = 5
        Me.LinkLabelMI.TabStop = True
        Me.LinkLabelMI.Text = "http://www.prinovio.example"
        '
        'LabelMIinfo5
        '
        Me.LabelMIinfo5.AutoSize = True
        Me.LabelMIinfo5.Location = New System.Drawing.Point(10, 196)
        Me.LabelMIinfo5.Name = "LabelMIinfo5"
        Me.LabelMIinfo5.Size = New System.Drawing.Size(93, 13)
        Me.LabelMIinfo5.TabIndex = 4
        Me.LabelMIinfo5.Text = "All rights reserved."
        '
        'LabelMIinfo4
        '
        Me.LabelMIinfo4.AutoSize = True
        Me.LabelMIinfo4.Location = New System.Drawing.Point(10, 183)
        Me.LabelMIinfo4.Name = "LabelMIinfo4"
        Me.LabelMIinfo4.Size = New System.Drawing.Size(125, 13)
        Me.LabelMIinfo4.TabIndex = 3
        Me.LabelMIinfo4.Text = "© 2007-2013 by PrinoVio."
        '
        'LabelMIinfo1
        '
        Me.LabelMIinfo1.AutoSize = True
        Me.LabelMIinfo1.Location = New System.Drawing.Point(10, 126)
        Me.LabelMIinfo1.Name = "LabelMIinfo1"
        Me.LabelMIinfo1.Size = New System.Drawing.Size(242, 13)
        Me.LabelMIinfo1.TabIndex = 2
        Me.LabelMIinfo1.Text = "The software and PC interface to the PrinoVio bus."
        '
        'LabelMIdescriptionLabel
        '
        Me.LabelMIdescriptionLabel.AutoSize = True
        Me.LabelMIdescriptionLabel.Location = New System.Drawing.Point(10, 15)
        Me.LabelMIdescriptionLabel.Name = "LabelMIdescriptionLabel"
        Me.LabelMIdescriptionLabel.Size = New System.Drawing.Size(99, 13)
        Me.LabelMIdescriptionLabel.TabIndex = 1
        Me.LabelMIdescriptionLabel.Text = "Module description:"
        '
        'LabelMIpcVersion
        '
        Me.LabelMIpcVersion.AutoSize = True
        Me.LabelMIpcVersion.Location = New System.Drawing.Point(10, 113)
        Me.LabelMIpcVersion.Name = "LabelMIpcVersion"
        Me.LabelMIpcVersion.Size = New System.Drawing.Size(59, 13)
        Me.LabelMIpcVersion.TabIndex = 0
        Me.LabelMIpcVersion.Text = "PrinoVio PC"
        '
        'ButtonAdmin
        '
        Me.ButtonAdmin.BackColor = System.Drawing.Color.Red
        Me.ButtonAdmin.ForeColor = System.Drawing.Color.White
        Me.ButtonAdmin.Location = New System.Drawing.Point(311, 304)
        Me.ButtonAdmin.Name = "ButtonAdmin"
        Me.ButtonAdmin.Size = New System.Drawing.Size(75, 23)
        Me.ButtonAdmin.TabIndex = 9
        Me.ButtonAdmin.Text = "Admin"
        Me.ButtonAdmin.UseVisualStyleBackColor = False
        '
        'LabelPort1
        '
        Me.LabelPort1.AutoSize = True
        Me.LabelPort1.Location = New System.Drawing.Point(10, 276)
        Me.LabelPort1.Name = "LabelPort1"
        Me.LabelPort1.Size = New System.Drawing.Size(54, 13)
        Me.LabelPort1.TabIndex = 10
        Me.LabelPort1.Text = "Serial port"
        '
        'ComboBoxPort
        '
        Me.ComboBoxPort.FormattingEnabled = True
        Me.ComboBoxPort.Location = New System.Drawing.Point(13, 305)
        Me.ComboBoxPort.Name = "ComboBoxPort"
        Me.ComboBoxPort.Size = New System.Drawing.Size(128, 21)
        Me.ComboBoxPort.TabIndex = 11
        '
        'LabelPort2
        '
        Me.LabelPort2.AutoSize = True
        Me.LabelPort2.Location = New System.Drawing.Point(10, 289)
        Me.LabelPort2.Name = "LabelPort2"
        Me.LabelPort2.Size = New System.Drawing.Size(93, 13)
        Me.LabelPort2.TabIndex = 12
        Me.LabelPort2.Text = "connected to bus:"
        '
        'LabelBusAddress
        '
        Me.LabelBusAddress.AutoSize = True
        Me.LabelBusAddress.Location = New System.Drawing.Point(147, 276)
        Me.LabelBusAddress.Name = "LabelBusAddress"
        Me.LabelBusAddress.Size = New System.Drawing.Size(114, 13)
        Me.LabelBusAddress.TabIndex = 16
        Me.LabelBusAddress.Text = "Bus address of module"
        '
        'LabelAddressPC
        '
        Me.LabelAddressPC.AutoSize = True
        Me.LabelAddressPC.Location = New System.Drawing.Point(147, 289)
        Me.LabelAddressPC.Name = "LabelAddressPC"
        Me.LabelAddressPC.Size = New System.Drawing.Size(24, 13)
        Me.LabelAddressPC.TabIndex = 17
        Me.LabelAddressPC.Text = "PC:"
        '
        'NumericUpDownAddressLS
        '
        Me.NumericUpDownAddressLS.Location = New System.Drawing.Point(210, 305)
        Me.NumericUpDownAddressLS.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDownAddressLS.Name = "NumericUpDownAddressLS"
        Me.NumericUpDownAddressLS.Size = New System.Drawing.Size(50, 20)
        Me.NumericUpDownAddressLS.TabIndex = 18
        Me.NumericUpDownAddressLS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownAddressLS.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'LabelAddressLS
        '
        Me.LabelAddressLS.AutoSize = True
        Me.LabelAddressLS.Location = New System.Drawing.Point(207, 289)
        Me.LabelAddressLS.Name = "LabelAddressLS"
        Me.LabelAddressLS.Size = New System.Drawing.Size(23, 13)
        Me.LabelAddressLS.TabIndex = 19
        Me.LabelAddressLS.Text = "LS:"
        '
        'ButtonScan
        '
        Me.ButtonScan.Location = New System.Drawing.Point(554, 275)
        Me.ButtonScan.Name = "ButtonScan"
        Me.ButtonScan.Size = New System.Drawing.Size(75, 23)
        Me.ButtonScan.TabIndex = 21
        Me.ButtonScan.Text = "Scan"
        Me.ButtonScan.UseVisualStyleBackColor = True
        '
        'LabelSearching
        '
        Me.LabelSearching.AutoSize = True
        Me.LabelSearching.Location = New System.Drawing.Point(308, 276)
        Me.LabelSearching.Name = "LabelSearching"
        Me.LabelSearching.Size = New System.Drawing.Size(81, 13)
        Me.LabelSearching.TabIndex = 22
        Me.LabelSearching.Text = "Scanning bus..."
        Me.LabelSearching.Visible = False
        '
        'ProgressBarBus
        '
        Me.ProgressBarBus.Location = New System.Drawing.Point(393, 276)
        Me.ProgressBarBus.Maximum = 255
        Me.ProgressBarBus.Name = "ProgressBarBus"
        Me.ProgressBarBus.Size = New System.Drawing.Size(154, 21)
        Me.ProgressBarBus.TabIndex = 23
        Me.ProgressBarBus.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = My.Resources.Resources.dialog_ls
        Me.PictureBox1.Location = New System.Drawing.Point(13, 32)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(138, 228)
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(641, 340)
        Me.Controls.Add(Me.ProgressBarBus)
        Me.Controls.Add(Me.LabelSearching)
        Me.Controls.Add(Me.ButtonScan)
        Me.Controls.Add(Me.LabelAddressLS)
        Me.Controls.Add(Me.NumericUpDownAddressLS)
        Me.Controls.Add(Me.LabelAddressPC)
        Me.Controls.Add(Me.LabelBusAddress)
        Me.Controls.Add(Me.LabelPort2)
        Me.Controls.Add(Me.ComboBoxPort)
        Me.Controls.Add(Me.LabelPort1)
        Me.Controls.Add(Me.ButtonAdmin)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.NumericUpDownAddressPC)
        Me.Controls.Add(Me.ButtonExit)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.ButtonLoad)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PrinoVio PC"
        CType(Me.NumericUpDownAddressPC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.NumericUpDownLocating, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.NumericUpDownMASTERaddressSET, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownPCaddressSET, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownLSaddressSET, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownAddressLS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonLoad As System.Windows.Forms.Button
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents ButtonExit As System.Windows.Forms.Button
    Friend WithEvents NumericUpDownAddressPC As System.Windows.Forms.NumericUpDown
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ButtonAdmin As System.Windows.Forms.Button
    Friend WithEvents LabelPort1 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPort As System.Windows.Forms.ComboBox
    Friend WithEvents LabelPort2 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents LabelBusAddress As System.Windows.Forms.Label
    Friend WithEvents LabelAddressPC As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownAddressLS As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelAddressLS As System.Windows.Forms.Label
    Friend WithEvents LabelMIpcVersion As System.Windows.Forms.Label
    Friend WithEvents LabelMIdescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents LabelMIinfo1 As System.Windows.Forms.Label
    Friend WithEvents LabelMIinfo4 As System.Windows.Forms.Label
    Friend WithEvents LabelMIinfo5 As System.Windows.Forms.Label
    Friend WithEvents LabelMIinfo3 As System.Windows.Forms.Label
    Friend WithEvents LinkLabelMI As System.Windows.Forms.LinkLabel
    Friend WithEvents LabelMIdescription As System.Windows.Forms.Label
    Friend WithEvents LabelMIfirmware As System.Windows.Forms.Label
    Friend WithEvents LabelMIfirmwareLabel As System.Windows.Forms.Label
    Friend WithEvents LabelMIserialnumberLabel As System.Windows.Forms.Label
    Friend WithEvents LabelMIserialnumber As System.Windows.Forms.Label
    Friend WithEvents LabelASaddressLS As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownLSaddressSET As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelASaddressPC As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownPCaddressSET As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelLVidle As System.Windows.Forms.Label
    Friend WithEvents TextBoxIdleCell As System.Windows.Forms.TextBox
    Friend WithEvents LabelLVunitIdle As System.Windows.Forms.Label
    Friend WithEvents LabelLVload As System.Windows.Forms.Label
    Friend WithEvents TextBoxLoadCell As System.Windows.Forms.TextBox
    Friend WithEvents LabelLVunitLoad As System.Windows.Forms.Label
    Friend WithEvents LabelLVbec As System.Windows.Forms.Label
    Friend WithEvents TextBoxBEC As System.Windows.Forms.TextBox
    Friend WithEvents LabelLVunitBEC As System.Windows.Forms.Label
    Friend WithEvents LabelLVlost As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownLocating As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabellostModelAlarmUnit As System.Windows.Forms.Label
    Friend WithEvents LabelMIflightcounterLabel As System.Windows.Forms.Label
    Friend WithEvents LabelMIflightcounter As System.Windows.Forms.Label
    Friend WithEvents ButtonScan As System.Windows.Forms.Button
    Friend WithEvents LabelSearching As System.Windows.Forms.Label
    Friend WithEvents ProgressBarBus As System.Windows.Forms.ProgressBar
    Friend WithEvents LabelMIhardwareLabel As System.Windows.Forms.Label
    Friend WithEvents LabelMIhardware As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelLVidleExplanation1 As System.Windows.Forms.Label
    Friend WithEvents LabelLVlostmodelExplanation As System.Windows.Forms.Label
    Friend WithEvents LabelLVbecExplanation1 As System.Windows.Forms.Label
    Friend WithEvents LabelLVloadExplanation1 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownMASTERaddressSET As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelASaddressMASTER As System.Windows.Forms.Label
    Friend WithEvents LabelPCaddressExplanation As System.Windows.Forms.Label
    Friend WithEvents LabelLSaddressExplanation As System.Windows.Forms.Label
    Friend WithEvents LabelMASTERaddressExplanation As System.Windows.Forms.Label
    Friend WithEvents LabelLVidleExplanation2 As System.Windows.Forms.Label
    Friend WithEvents LabelLVloadExplanation2 As System.Windows.Forms.Label
    Friend WithEvents LabelLVbecExplanation2 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxSSflash As System.Windows.Forms.CheckBox
    Friend WithEvents LabelSSflash As System.Windows.Forms.Label
    Friend WithEvents CheckBoxSSlogger As System.Windows.Forms.CheckBox
    Friend WithEvents LabelSSlogger As System.Windows.Forms.Label
    Friend WithEvents MIradioButtonLanguageEnglish As System.Windows.Forms.RadioButton
    Friend WithEvents LabelMIlanguageSetting As System.Windows.Forms.Label
    Friend WithEvents MIradioButtonLanguageGerman As System.Windows.Forms.RadioButton

End Class
