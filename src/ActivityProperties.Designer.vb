<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ActivityProperties
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents activityDetailGeneral As System.Windows.Forms.TabPage
    Friend WithEvents activityDetailParameters As System.Windows.Forms.TabPage
    Friend WithEvents activityDetailConstraints As System.Windows.Forms.TabPage
    Friend WithEvents generalNameLabel As System.Windows.Forms.Label
    Friend WithEvents generalSeqIDLabel As System.Windows.Forms.Label
    Friend WithEvents generalSeqIDCBox As System.Windows.Forms.ComboBox
    Friend WithEvents generalInstrumentCBox As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents generalInstrumentLabel As System.Windows.Forms.Label
    Friend WithEvents generalInstrumentDetailCBox As System.Windows.Forms.ComboBox
    Friend WithEvents nameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents uplinkCBox As System.Windows.Forms.ComboBox
    Friend WithEvents uplinkLabel As System.Windows.Forms.Label
    Friend WithEvents downlinkCBox As System.Windows.Forms.ComboBox
    Friend WithEvents downlinkLabel As System.Windows.Forms.Label
    Friend WithEvents priorityGBox As System.Windows.Forms.GroupBox
    Friend WithEvents purposeLabel As System.Windows.Forms.Label
    Friend WithEvents purposeTBox As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Notes As System.Windows.Forms.Label
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents uplinkTBox As System.Windows.Forms.TextBox
    Friend WithEvents downlinkTBox As System.Windows.Forms.TextBox
    Friend WithEvents parameter1Label As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents VScrollBar1 As System.Windows.Forms.VScrollBar
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents nameLabel2 As System.Windows.Forms.Label
    Friend WithEvents timingGbox As System.Windows.Forms.GroupBox
    Friend WithEvents timeSolGbox As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ComboBox12 As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ComboBox14 As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ComboBox15 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox16 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox17 As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ComboBox18 As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents ComboBox19 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox20 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox21 As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox22 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox23 As System.Windows.Forms.ComboBox
    Friend WithEvents VScrollBar2 As System.Windows.Forms.VScrollBar
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.activityDetailGeneral = New System.Windows.Forms.TabPage
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Notes = New System.Windows.Forms.Label
        Me.purposeTBox = New System.Windows.Forms.TextBox
        Me.purposeLabel = New System.Windows.Forms.Label
        Me.priorityGBox = New System.Windows.Forms.GroupBox
        Me.downlinkTBox = New System.Windows.Forms.TextBox
        Me.uplinkTBox = New System.Windows.Forms.TextBox
        Me.downlinkCBox = New System.Windows.Forms.ComboBox
        Me.uplinkCBox = New System.Windows.Forms.ComboBox
        Me.uplinkLabel = New System.Windows.Forms.Label
        Me.downlinkLabel = New System.Windows.Forms.Label
        Me.nameTextBox = New System.Windows.Forms.TextBox
        Me.generalInstrumentDetailCBox = New System.Windows.Forms.ComboBox
        Me.generalInstrumentCBox = New System.Windows.Forms.ComboBox
        Me.generalInstrumentLabel = New System.Windows.Forms.Label
        Me.generalSeqIDCBox = New System.Windows.Forms.ComboBox
        Me.generalSeqIDLabel = New System.Windows.Forms.Label
        Me.generalNameLabel = New System.Windows.Forms.Label
        Me.activityDetailParameters = New System.Windows.Forms.TabPage
        Me.Label10 = New System.Windows.Forms.Label
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.VScrollBar1 = New System.Windows.Forms.VScrollBar
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.nameLabel2 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.parameter1Label = New System.Windows.Forms.Label
        Me.activityDetailConstraints = New System.Windows.Forms.TabPage
        Me.VScrollBar2 = New System.Windows.Forms.VScrollBar
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.timeSolGbox = New System.Windows.Forms.GroupBox
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.ComboBox22 = New System.Windows.Forms.ComboBox
        Me.ComboBox23 = New System.Windows.Forms.ComboBox
        Me.timingGbox = New System.Windows.Forms.GroupBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.ComboBox18 = New System.Windows.Forms.ComboBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.ComboBox19 = New System.Windows.Forms.ComboBox
        Me.ComboBox20 = New System.Windows.Forms.ComboBox
        Me.ComboBox21 = New System.Windows.Forms.ComboBox
        Me.ComboBox13 = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.ComboBox12 = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.ComboBox14 = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.ComboBox15 = New System.Windows.Forms.ComboBox
        Me.ComboBox16 = New System.Windows.Forms.ComboBox
        Me.ComboBox17 = New System.Windows.Forms.ComboBox
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.Label17 = New System.Windows.Forms.Label
        Me.ComboBox11 = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.ComboBox10 = New System.Windows.Forms.ComboBox
        Me.ComboBox9 = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.ComboBox6 = New System.Windows.Forms.ComboBox
        Me.ComboBox8 = New System.Windows.Forms.ComboBox
        Me.ComboBox7 = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TabControl1.SuspendLayout()
        Me.activityDetailGeneral.SuspendLayout()
        Me.priorityGBox.SuspendLayout()
        Me.activityDetailParameters.SuspendLayout()
        Me.activityDetailConstraints.SuspendLayout()
        Me.timeSolGbox.SuspendLayout()
        Me.timingGbox.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.activityDetailGeneral)
        Me.TabControl1.Controls.Add(Me.activityDetailParameters)
        Me.TabControl1.Controls.Add(Me.activityDetailConstraints)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(296, 432)
        Me.TabControl1.TabIndex = 0
        '
        'activityDetailGeneral
        '
        Me.activityDetailGeneral.Controls.Add(Me.LinkLabel1)
        Me.activityDetailGeneral.Controls.Add(Me.Label11)
        Me.activityDetailGeneral.Controls.Add(Me.TextBox1)
        Me.activityDetailGeneral.Controls.Add(Me.Notes)
        Me.activityDetailGeneral.Controls.Add(Me.purposeTBox)
        Me.activityDetailGeneral.Controls.Add(Me.purposeLabel)
        Me.activityDetailGeneral.Controls.Add(Me.priorityGBox)
        Me.activityDetailGeneral.Controls.Add(Me.nameTextBox)
        Me.activityDetailGeneral.Controls.Add(Me.generalInstrumentDetailCBox)
        Me.activityDetailGeneral.Controls.Add(Me.generalInstrumentCBox)
        Me.activityDetailGeneral.Controls.Add(Me.generalInstrumentLabel)
        Me.activityDetailGeneral.Controls.Add(Me.generalSeqIDCBox)
        Me.activityDetailGeneral.Controls.Add(Me.generalSeqIDLabel)
        Me.activityDetailGeneral.Controls.Add(Me.generalNameLabel)
        Me.activityDetailGeneral.Location = New System.Drawing.Point(4, 22)
        Me.activityDetailGeneral.Name = "activityDetailGeneral"
        Me.activityDetailGeneral.Size = New System.Drawing.Size(288, 406)
        Me.activityDetailGeneral.TabIndex = 0
        Me.activityDetailGeneral.Text = "General"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Location = New System.Drawing.Point(96, 373)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.TabIndex = 18
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "data product name"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 376)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 16)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "Data Product"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(64, 304)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(216, 56)
        Me.TextBox1.TabIndex = 16
        Me.TextBox1.Text = ""
        '
        'Notes
        '
        Me.Notes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Notes.Location = New System.Drawing.Point(8, 304)
        Me.Notes.Name = "Notes"
        Me.Notes.Size = New System.Drawing.Size(48, 16)
        Me.Notes.TabIndex = 15
        Me.Notes.Text = "Notes"
        '
        'purposeTBox
        '
        Me.purposeTBox.Location = New System.Drawing.Point(64, 232)
        Me.purposeTBox.Multiline = True
        Me.purposeTBox.Name = "purposeTBox"
        Me.purposeTBox.Size = New System.Drawing.Size(216, 56)
        Me.purposeTBox.TabIndex = 14
        Me.purposeTBox.Text = ""
        '
        'purposeLabel
        '
        Me.purposeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.purposeLabel.Location = New System.Drawing.Point(8, 232)
        Me.purposeLabel.Name = "purposeLabel"
        Me.purposeLabel.Size = New System.Drawing.Size(48, 16)
        Me.purposeLabel.TabIndex = 13
        Me.purposeLabel.Text = "Purpose"
        '
        'priorityGBox
        '
        Me.priorityGBox.Controls.Add(Me.downlinkTBox)
        Me.priorityGBox.Controls.Add(Me.uplinkTBox)
        Me.priorityGBox.Controls.Add(Me.downlinkCBox)
        Me.priorityGBox.Controls.Add(Me.uplinkCBox)
        Me.priorityGBox.Controls.Add(Me.uplinkLabel)
        Me.priorityGBox.Controls.Add(Me.downlinkLabel)
        Me.priorityGBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.priorityGBox.Location = New System.Drawing.Point(8, 104)
        Me.priorityGBox.Name = "priorityGBox"
        Me.priorityGBox.Size = New System.Drawing.Size(280, 112)
        Me.priorityGBox.TabIndex = 12
        Me.priorityGBox.TabStop = False
        Me.priorityGBox.Text = "Priority"
        '
        'downlinkTBox
        '
        Me.downlinkTBox.Location = New System.Drawing.Point(128, 70)
        Me.downlinkTBox.Multiline = True
        Me.downlinkTBox.Name = "downlinkTBox"
        Me.downlinkTBox.Size = New System.Drawing.Size(144, 32)
        Me.downlinkTBox.TabIndex = 13
        Me.downlinkTBox.Text = ""
        '
        'uplinkTBox
        '
        Me.uplinkTBox.Location = New System.Drawing.Point(128, 22)
        Me.uplinkTBox.Multiline = True
        Me.uplinkTBox.Name = "uplinkTBox"
        Me.uplinkTBox.Size = New System.Drawing.Size(144, 32)
        Me.uplinkTBox.TabIndex = 12
        Me.uplinkTBox.Text = ""
        '
        'downlinkCBox
        '
        Me.downlinkCBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.downlinkCBox.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.downlinkCBox.Location = New System.Drawing.Point(64, 70)
        Me.downlinkCBox.Name = "downlinkCBox"
        Me.downlinkCBox.Size = New System.Drawing.Size(56, 21)
        Me.downlinkCBox.TabIndex = 11
        Me.downlinkCBox.Text = "Default"
        '
        'uplinkCBox
        '
        Me.uplinkCBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uplinkCBox.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.uplinkCBox.Location = New System.Drawing.Point(64, 22)
        Me.uplinkCBox.Name = "uplinkCBox"
        Me.uplinkCBox.Size = New System.Drawing.Size(56, 21)
        Me.uplinkCBox.TabIndex = 9
        Me.uplinkCBox.Text = "Default"
        '
        'uplinkLabel
        '
        Me.uplinkLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uplinkLabel.Location = New System.Drawing.Point(8, 24)
        Me.uplinkLabel.Name = "uplinkLabel"
        Me.uplinkLabel.Size = New System.Drawing.Size(48, 16)
        Me.uplinkLabel.TabIndex = 8
        Me.uplinkLabel.Text = "Uplink"
        '
        'downlinkLabel
        '
        Me.downlinkLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.downlinkLabel.Location = New System.Drawing.Point(8, 72)
        Me.downlinkLabel.Name = "downlinkLabel"
        Me.downlinkLabel.Size = New System.Drawing.Size(56, 16)
        Me.downlinkLabel.TabIndex = 10
        Me.downlinkLabel.Text = "Downlink"
        '
        'nameTextBox
        '
        Me.nameTextBox.Location = New System.Drawing.Point(48, 6)
        Me.nameTextBox.Name = "nameTextBox"
        Me.nameTextBox.Size = New System.Drawing.Size(232, 20)
        Me.nameTextBox.TabIndex = 7
        Me.nameTextBox.Text = "prepopulate as much as possible"
        '
        'generalInstrumentDetailCBox
        '
        Me.generalInstrumentDetailCBox.Items.AddRange(New Object() {"Activity 1", "Activity 2", "Activity 3", "Activity 4", "Activity 5", "Activity 6", "Activity 7", "Activity 8", "Activity 9", "Activity 10", "", ""})
        Me.generalInstrumentDetailCBox.Location = New System.Drawing.Point(168, 38)
        Me.generalInstrumentDetailCBox.Name = "generalInstrumentDetailCBox"
        Me.generalInstrumentDetailCBox.Size = New System.Drawing.Size(112, 21)
        Me.generalInstrumentDetailCBox.TabIndex = 6
        Me.generalInstrumentDetailCBox.Text = "Activity 1"
        '
        'generalInstrumentCBox
        '
        Me.generalInstrumentCBox.Items.AddRange(New Object() {"PanCam", "Front HazCam", "Rear HazCam", "Mossbauer", "Mini-Tes", "MI", "APXS", "CPU", "IDD", "RAT"})
        Me.generalInstrumentCBox.Location = New System.Drawing.Point(72, 38)
        Me.generalInstrumentCBox.Name = "generalInstrumentCBox"
        Me.generalInstrumentCBox.Size = New System.Drawing.Size(88, 21)
        Me.generalInstrumentCBox.TabIndex = 4
        Me.generalInstrumentCBox.Text = "Instrument"
        '
        'generalInstrumentLabel
        '
        Me.generalInstrumentLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.generalInstrumentLabel.Location = New System.Drawing.Point(8, 40)
        Me.generalInstrumentLabel.Name = "generalInstrumentLabel"
        Me.generalInstrumentLabel.Size = New System.Drawing.Size(64, 16)
        Me.generalInstrumentLabel.TabIndex = 3
        Me.generalInstrumentLabel.Text = "Instrument"
        '
        'generalSeqIDCBox
        '
        Me.generalSeqIDCBox.Items.AddRange(New Object() {"SeqID 1", "SeqID 2", "SeqID 3", "SeqID 4", "SeqID 5", "SeqID 6", "SeqID 7", ""})
        Me.generalSeqIDCBox.Location = New System.Drawing.Point(48, 70)
        Me.generalSeqIDCBox.Name = "generalSeqIDCBox"
        Me.generalSeqIDCBox.Size = New System.Drawing.Size(232, 21)
        Me.generalSeqIDCBox.TabIndex = 2
        Me.generalSeqIDCBox.Text = "SeqID 1"
        '
        'generalSeqIDLabel
        '
        Me.generalSeqIDLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.generalSeqIDLabel.Location = New System.Drawing.Point(8, 72)
        Me.generalSeqIDLabel.Name = "generalSeqIDLabel"
        Me.generalSeqIDLabel.Size = New System.Drawing.Size(40, 16)
        Me.generalSeqIDLabel.TabIndex = 1
        Me.generalSeqIDLabel.Text = "SeqID"
        '
        'generalNameLabel
        '
        Me.generalNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.generalNameLabel.Location = New System.Drawing.Point(8, 8)
        Me.generalNameLabel.Name = "generalNameLabel"
        Me.generalNameLabel.Size = New System.Drawing.Size(40, 16)
        Me.generalNameLabel.TabIndex = 0
        Me.generalNameLabel.Text = "Name"
        '
        'activityDetailParameters
        '
        Me.activityDetailParameters.Controls.Add(Me.Label10)
        Me.activityDetailParameters.Controls.Add(Me.ComboBox5)
        Me.activityDetailParameters.Controls.Add(Me.Label9)
        Me.activityDetailParameters.Controls.Add(Me.RadioButton4)
        Me.activityDetailParameters.Controls.Add(Me.TextBox2)
        Me.activityDetailParameters.Controls.Add(Me.VScrollBar1)
        Me.activityDetailParameters.Controls.Add(Me.CheckBox1)
        Me.activityDetailParameters.Controls.Add(Me.RadioButton3)
        Me.activityDetailParameters.Controls.Add(Me.RadioButton2)
        Me.activityDetailParameters.Controls.Add(Me.RadioButton1)
        Me.activityDetailParameters.Controls.Add(Me.Label7)
        Me.activityDetailParameters.Controls.Add(Me.ComboBox3)
        Me.activityDetailParameters.Controls.Add(Me.Label6)
        Me.activityDetailParameters.Controls.Add(Me.Label5)
        Me.activityDetailParameters.Controls.Add(Me.Label4)
        Me.activityDetailParameters.Controls.Add(Me.Label1)
        Me.activityDetailParameters.Controls.Add(Me.nameLabel2)
        Me.activityDetailParameters.Controls.Add(Me.ComboBox1)
        Me.activityDetailParameters.Controls.Add(Me.ComboBox2)
        Me.activityDetailParameters.Controls.Add(Me.Label2)
        Me.activityDetailParameters.Controls.Add(Me.Label3)
        Me.activityDetailParameters.Controls.Add(Me.parameter1Label)
        Me.activityDetailParameters.Location = New System.Drawing.Point(4, 22)
        Me.activityDetailParameters.Name = "activityDetailParameters"
        Me.activityDetailParameters.Size = New System.Drawing.Size(288, 406)
        Me.activityDetailParameters.TabIndex = 1
        Me.activityDetailParameters.Text = "Parameters"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(88, 32)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(176, 16)
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "generic-instrument-activity-type"
        '
        'ComboBox5
        '
        Me.ComboBox5.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBox5.Location = New System.Drawing.Point(88, 358)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(88, 21)
        Me.ComboBox5.TabIndex = 27
        Me.ComboBox5.Text = "Default"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 360)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 16)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Parameter 6"
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(88, 312)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(140, 20)
        Me.RadioButton4.TabIndex = 25
        Me.RadioButton4.Text = "Setting D"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(88, 146)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(168, 20)
        Me.TextBox2.TabIndex = 24
        Me.TextBox2.Text = ""
        '
        'VScrollBar1
        '
        Me.VScrollBar1.Location = New System.Drawing.Point(272, 0)
        Me.VScrollBar1.Name = "VScrollBar1"
        Me.VScrollBar1.Size = New System.Drawing.Size(16, 416)
        Me.VScrollBar1.TabIndex = 23
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(88, 102)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.TabIndex = 22
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(88, 284)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(140, 20)
        Me.RadioButton3.TabIndex = 21
        Me.RadioButton3.Text = "Setting C"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(88, 256)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(140, 20)
        Me.RadioButton2.TabIndex = 20
        Me.RadioButton2.Text = "Setting B"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(88, 228)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(140, 20)
        Me.RadioButton1.TabIndex = 19
        Me.RadioButton1.Text = "Setting A"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(156, 190)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 16)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "to"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox3
        '
        Me.ComboBox3.Items.AddRange(New Object() {"200", "210", "220", "230", "240", "250", "260", "270", "280", "290", ""})
        Me.ComboBox3.Location = New System.Drawing.Point(184, 188)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(72, 21)
        Me.ComboBox3.TabIndex = 17
        Me.ComboBox3.Text = "Default"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 232)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 16)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Parameter 5"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 190)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 16)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Parameter 4"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 148)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Parameter 3"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 106)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Parameter 2"
        '
        'nameLabel2
        '
        Me.nameLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nameLabel2.Location = New System.Drawing.Point(88, 8)
        Me.nameLabel2.Name = "nameLabel2"
        Me.nameLabel2.Size = New System.Drawing.Size(168, 16)
        Me.nameLabel2.TabIndex = 12
        Me.nameLabel2.Text = "generic-activity-A"
        '
        'ComboBox1
        '
        Me.ComboBox1.Items.AddRange(New Object() {"100", "110", "120", "130", "140", "150", "160", "170", "180", "190"})
        Me.ComboBox1.Location = New System.Drawing.Point(88, 188)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(72, 21)
        Me.ComboBox1.TabIndex = 11
        Me.ComboBox1.Text = "Default"
        '
        'ComboBox2
        '
        Me.ComboBox2.Items.AddRange(New Object() {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L"})
        Me.ComboBox2.Location = New System.Drawing.Point(88, 62)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(88, 21)
        Me.ComboBox2.TabIndex = 10
        Me.ComboBox2.Text = "Default"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Instrument"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 16)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Name"
        '
        'parameter1Label
        '
        Me.parameter1Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.parameter1Label.Location = New System.Drawing.Point(8, 64)
        Me.parameter1Label.Name = "parameter1Label"
        Me.parameter1Label.Size = New System.Drawing.Size(80, 16)
        Me.parameter1Label.TabIndex = 0
        Me.parameter1Label.Text = "Parameter 1"
        '
        'activityDetailConstraints
        '
        Me.activityDetailConstraints.Controls.Add(Me.VScrollBar2)
        Me.activityDetailConstraints.Controls.Add(Me.Label12)
        Me.activityDetailConstraints.Controls.Add(Me.Label13)
        Me.activityDetailConstraints.Controls.Add(Me.ComboBox4)
        Me.activityDetailConstraints.Controls.Add(Me.timeSolGbox)
        Me.activityDetailConstraints.Controls.Add(Me.timingGbox)
        Me.activityDetailConstraints.Controls.Add(Me.Label8)
        Me.activityDetailConstraints.Location = New System.Drawing.Point(4, 22)
        Me.activityDetailConstraints.Name = "activityDetailConstraints"
        Me.activityDetailConstraints.Size = New System.Drawing.Size(288, 406)
        Me.activityDetailConstraints.TabIndex = 2
        Me.activityDetailConstraints.Text = "Constraints"
        '
        'VScrollBar2
        '
        Me.VScrollBar2.Location = New System.Drawing.Point(272, 0)
        Me.VScrollBar2.Name = "VScrollBar2"
        Me.VScrollBar2.Size = New System.Drawing.Size(16, 400)
        Me.VScrollBar2.TabIndex = 15
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(88, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(168, 16)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "generic-activity-A"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(6, 8)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 16)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Name"
        '
        'ComboBox4
        '
        Me.ComboBox4.Items.AddRange(New Object() {"None", "Critical", "Documentation-Critical", "Daytime", "Next Morning"})
        Me.ComboBox4.Location = New System.Drawing.Point(80, 38)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(184, 21)
        Me.ComboBox4.TabIndex = 6
        Me.ComboBox4.Text = "None"
        '
        'timeSolGbox
        '
        Me.timeSolGbox.Controls.Add(Me.RadioButton8)
        Me.timeSolGbox.Controls.Add(Me.RadioButton9)
        Me.timeSolGbox.Controls.Add(Me.ComboBox22)
        Me.timeSolGbox.Controls.Add(Me.ComboBox23)
        Me.timeSolGbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.timeSolGbox.Location = New System.Drawing.Point(6, 312)
        Me.timeSolGbox.Name = "timeSolGbox"
        Me.timeSolGbox.Size = New System.Drawing.Size(266, 96)
        Me.timeSolGbox.TabIndex = 5
        Me.timeSolGbox.TabStop = False
        Me.timeSolGbox.Text = "Ordering"
        '
        'RadioButton8
        '
        Me.RadioButton8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton8.Location = New System.Drawing.Point(8, 48)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(88, 24)
        Me.RadioButton8.TabIndex = 23
        Me.RadioButton8.Text = "This activity"
        '
        'RadioButton9
        '
        Me.RadioButton9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton9.Location = New System.Drawing.Point(8, 16)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(56, 24)
        Me.RadioButton9.TabIndex = 22
        Me.RadioButton9.Text = "None"
        '
        'ComboBox22
        '
        Me.ComboBox22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox22.Items.AddRange(New Object() {"anytime after", "immediately after"})
        Me.ComboBox22.Location = New System.Drawing.Point(152, 48)
        Me.ComboBox22.Name = "ComboBox22"
        Me.ComboBox22.Size = New System.Drawing.Size(96, 21)
        Me.ComboBox22.TabIndex = 21
        Me.ComboBox22.Text = "anytime after"
        '
        'ComboBox23
        '
        Me.ComboBox23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox23.Items.AddRange(New Object() {"starts", "ends"})
        Me.ComboBox23.Location = New System.Drawing.Point(96, 48)
        Me.ComboBox23.Name = "ComboBox23"
        Me.ComboBox23.Size = New System.Drawing.Size(48, 21)
        Me.ComboBox23.TabIndex = 20
        Me.ComboBox23.Text = "starts"
        '
        'timingGbox
        '
        Me.timingGbox.Controls.Add(Me.Label28)
        Me.timingGbox.Controls.Add(Me.Label24)
        Me.timingGbox.Controls.Add(Me.ComboBox18)
        Me.timingGbox.Controls.Add(Me.Label25)
        Me.timingGbox.Controls.Add(Me.Label26)
        Me.timingGbox.Controls.Add(Me.Label27)
        Me.timingGbox.Controls.Add(Me.ComboBox19)
        Me.timingGbox.Controls.Add(Me.ComboBox20)
        Me.timingGbox.Controls.Add(Me.ComboBox21)
        Me.timingGbox.Controls.Add(Me.ComboBox13)
        Me.timingGbox.Controls.Add(Me.Label23)
        Me.timingGbox.Controls.Add(Me.Label22)
        Me.timingGbox.Controls.Add(Me.Label18)
        Me.timingGbox.Controls.Add(Me.ComboBox12)
        Me.timingGbox.Controls.Add(Me.Label19)
        Me.timingGbox.Controls.Add(Me.ComboBox14)
        Me.timingGbox.Controls.Add(Me.Label20)
        Me.timingGbox.Controls.Add(Me.Label21)
        Me.timingGbox.Controls.Add(Me.ComboBox15)
        Me.timingGbox.Controls.Add(Me.ComboBox16)
        Me.timingGbox.Controls.Add(Me.ComboBox17)
        Me.timingGbox.Controls.Add(Me.RadioButton7)
        Me.timingGbox.Controls.Add(Me.RadioButton6)
        Me.timingGbox.Controls.Add(Me.RadioButton5)
        Me.timingGbox.Controls.Add(Me.Label17)
        Me.timingGbox.Controls.Add(Me.ComboBox11)
        Me.timingGbox.Controls.Add(Me.Label16)
        Me.timingGbox.Controls.Add(Me.ComboBox10)
        Me.timingGbox.Controls.Add(Me.ComboBox9)
        Me.timingGbox.Controls.Add(Me.Label15)
        Me.timingGbox.Controls.Add(Me.Label14)
        Me.timingGbox.Controls.Add(Me.ComboBox6)
        Me.timingGbox.Controls.Add(Me.ComboBox8)
        Me.timingGbox.Controls.Add(Me.ComboBox7)
        Me.timingGbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.timingGbox.Location = New System.Drawing.Point(6, 72)
        Me.timingGbox.Name = "timingGbox"
        Me.timingGbox.Size = New System.Drawing.Size(266, 224)
        Me.timingGbox.TabIndex = 3
        Me.timingGbox.TabStop = False
        Me.timingGbox.Text = "Time of Sol and Timing"
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(64, 167)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(24, 23)
        Me.Label28.TabIndex = 42
        Me.Label28.Text = "and"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(92, 200)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(16, 8)
        Me.Label24.TabIndex = 41
        Me.Label24.Text = "at"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox18
        '
        Me.ComboBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox18.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25"})
        Me.ComboBox18.Location = New System.Drawing.Point(52, 194)
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.Size = New System.Drawing.Size(40, 21)
        Me.ComboBox18.TabIndex = 40
        Me.ComboBox18.Text = " 1"
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(28, 196)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(24, 16)
        Me.Label25.TabIndex = 39
        Me.Label25.Text = "Sol"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(204, 200)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(8, 8)
        Me.Label26.TabIndex = 38
        Me.Label26.Text = ":"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(156, 200)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(8, 8)
        Me.Label27.TabIndex = 37
        Me.Label27.Text = ":"
        '
        'ComboBox19
        '
        Me.ComboBox19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox19.Items.AddRange(New Object() {"hr", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25"})
        Me.ComboBox19.Location = New System.Drawing.Point(116, 194)
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox19.Size = New System.Drawing.Size(40, 21)
        Me.ComboBox19.TabIndex = 34
        Me.ComboBox19.Text = "hr"
        '
        'ComboBox20
        '
        Me.ComboBox20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox20.Items.AddRange(New Object() {"sec", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", ""})
        Me.ComboBox20.Location = New System.Drawing.Point(220, 194)
        Me.ComboBox20.Name = "ComboBox20"
        Me.ComboBox20.Size = New System.Drawing.Size(40, 21)
        Me.ComboBox20.TabIndex = 36
        Me.ComboBox20.Text = "sec"
        '
        'ComboBox21
        '
        Me.ComboBox21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox21.Items.AddRange(New Object() {"min", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", ""})
        Me.ComboBox21.Location = New System.Drawing.Point(164, 194)
        Me.ComboBox21.Name = "ComboBox21"
        Me.ComboBox21.Size = New System.Drawing.Size(40, 21)
        Me.ComboBox21.TabIndex = 35
        Me.ComboBox21.Text = "min"
        '
        'ComboBox13
        '
        Me.ComboBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox13.Items.AddRange(New Object() {"starts", "ends"})
        Me.ComboBox13.Location = New System.Drawing.Point(96, 168)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(48, 21)
        Me.ComboBox13.TabIndex = 33
        Me.ComboBox13.Text = "ends"
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(152, 167)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(80, 23)
        Me.Label23.TabIndex = 32
        Me.Label23.Text = "no later than"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(152, 109)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(80, 23)
        Me.Label22.TabIndex = 31
        Me.Label22.Text = "no earlier than"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(92, 144)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(16, 8)
        Me.Label18.TabIndex = 30
        Me.Label18.Text = "at"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox12
        '
        Me.ComboBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox12.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25"})
        Me.ComboBox12.Location = New System.Drawing.Point(52, 138)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(40, 21)
        Me.ComboBox12.TabIndex = 29
        Me.ComboBox12.Text = " 1"
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(28, 140)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(24, 16)
        Me.Label19.TabIndex = 28
        Me.Label19.Text = "Sol"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox14
        '
        Me.ComboBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox14.Items.AddRange(New Object() {"starts", "ends"})
        Me.ComboBox14.Location = New System.Drawing.Point(96, 110)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(48, 21)
        Me.ComboBox14.TabIndex = 26
        Me.ComboBox14.Text = "starts"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(204, 144)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(8, 8)
        Me.Label20.TabIndex = 25
        Me.Label20.Text = ":"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(156, 144)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(8, 8)
        Me.Label21.TabIndex = 24
        Me.Label21.Text = ":"
        '
        'ComboBox15
        '
        Me.ComboBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox15.Items.AddRange(New Object() {"hr", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25"})
        Me.ComboBox15.Location = New System.Drawing.Point(116, 138)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(40, 21)
        Me.ComboBox15.TabIndex = 21
        Me.ComboBox15.Text = "hr"
        '
        'ComboBox16
        '
        Me.ComboBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox16.Items.AddRange(New Object() {"sec", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", ""})
        Me.ComboBox16.Location = New System.Drawing.Point(220, 138)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(40, 21)
        Me.ComboBox16.TabIndex = 23
        Me.ComboBox16.Text = "sec"
        '
        'ComboBox17
        '
        Me.ComboBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox17.Items.AddRange(New Object() {"min", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", ""})
        Me.ComboBox17.Location = New System.Drawing.Point(164, 138)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(40, 21)
        Me.ComboBox17.TabIndex = 22
        Me.ComboBox17.Text = "min"
        '
        'RadioButton7
        '
        Me.RadioButton7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton7.Location = New System.Drawing.Point(8, 112)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(104, 16)
        Me.RadioButton7.TabIndex = 20
        Me.RadioButton7.Text = "This activity"
        '
        'RadioButton6
        '
        Me.RadioButton6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton6.Location = New System.Drawing.Point(8, 48)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(88, 24)
        Me.RadioButton6.TabIndex = 19
        Me.RadioButton6.Text = "This activity"
        '
        'RadioButton5
        '
        Me.RadioButton5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton5.Location = New System.Drawing.Point(8, 16)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(56, 24)
        Me.RadioButton5.TabIndex = 18
        Me.RadioButton5.Text = "None"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(92, 80)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(16, 16)
        Me.Label17.TabIndex = 17
        Me.Label17.Text = "at"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox11
        '
        Me.ComboBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox11.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25"})
        Me.ComboBox11.Location = New System.Drawing.Point(52, 78)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(40, 21)
        Me.ComboBox11.TabIndex = 16
        Me.ComboBox11.Text = " 1"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(28, 80)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(28, 16)
        Me.Label16.TabIndex = 15
        Me.Label16.Text = "Sol"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox10
        '
        Me.ComboBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox10.Items.AddRange(New Object() {"exactly at", "no later than", "no earlier than"})
        Me.ComboBox10.Location = New System.Drawing.Point(152, 50)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(96, 21)
        Me.ComboBox10.TabIndex = 14
        Me.ComboBox10.Text = "exactly at"
        '
        'ComboBox9
        '
        Me.ComboBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox9.Items.AddRange(New Object() {"starts", "ends"})
        Me.ComboBox9.Location = New System.Drawing.Point(96, 50)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(48, 21)
        Me.ComboBox9.TabIndex = 13
        Me.ComboBox9.Text = "starts"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(204, 80)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(8, 16)
        Me.Label15.TabIndex = 12
        Me.Label15.Text = ":"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(156, 80)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(8, 16)
        Me.Label14.TabIndex = 11
        Me.Label14.Text = ":"
        '
        'ComboBox6
        '
        Me.ComboBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox6.Items.AddRange(New Object() {"hr", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25"})
        Me.ComboBox6.Location = New System.Drawing.Point(116, 78)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(42, 21)
        Me.ComboBox6.TabIndex = 8
        Me.ComboBox6.Text = "hr"
        '
        'ComboBox8
        '
        Me.ComboBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox8.Items.AddRange(New Object() {"sec", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", ""})
        Me.ComboBox8.Location = New System.Drawing.Point(220, 78)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(42, 21)
        Me.ComboBox8.TabIndex = 10
        Me.ComboBox8.Text = "sec"
        '
        'ComboBox7
        '
        Me.ComboBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox7.Items.AddRange(New Object() {"min", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59"})
        Me.ComboBox7.Location = New System.Drawing.Point(164, 78)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(42, 21)
        Me.ComboBox7.TabIndex = 9
        Me.ComboBox7.Text = "min"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 16)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Sol Event"
        '
        'ActivityProperties
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(292, 429)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "ActivityProperties"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Activity Properties"
        Me.TopMost = True
        Me.TabControl1.ResumeLayout(False)
        Me.activityDetailGeneral.ResumeLayout(False)
        Me.priorityGBox.ResumeLayout(False)
        Me.activityDetailParameters.ResumeLayout(False)
        Me.activityDetailConstraints.ResumeLayout(False)
        Me.timeSolGbox.ResumeLayout(False)
        Me.timingGbox.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
