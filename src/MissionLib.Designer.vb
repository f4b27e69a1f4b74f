Partial Class MissionLib
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpTemplateLibrary As System.Windows.Forms.TabPage
    Friend WithEvents tpMissionLibrary As System.Windows.Forms.TabPage
    Friend WithEvents ToolBarButton8 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton6 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton7 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton9 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton10 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton11 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton12 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton13 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton14 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton15 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton16 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton17 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton18 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton19 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton20 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton21 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton22 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton23 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton24 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ToolBar3 As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButton28 As System.Windows.Forms.ToolBarButton
    Friend WithEvents PropertiesButton As System.Windows.Forms.ToolBarButton
    Friend WithEvents Panelmain As System.Windows.Forms.Panel
    Friend WithEvents lblFilters As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbTarget As System.Windows.Forms.ComboBox
    Friend WithEvents cbInstrument As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblInstrument As System.Windows.Forms.Label
    Friend WithEvents lblTarget As System.Windows.Forms.Label
    Friend WithEvents lblToSol As System.Windows.Forms.Label
    Friend WithEvents lblSol As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents cbSol As System.Windows.Forms.ComboBox
    Friend WithEvents FilterPanel As System.Windows.Forms.Panel
    Friend WithEvents FilterArrow As System.Windows.Forms.PictureBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MissionLib))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tpMissionLibrary = New System.Windows.Forms.TabPage
        Me.FilterPanel = New System.Windows.Forms.Panel
        Me.Button1 = New System.Windows.Forms.Button
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.cbTarget = New System.Windows.Forms.ComboBox
        Me.cbInstrument = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblInstrument = New System.Windows.Forms.Label
        Me.lblTarget = New System.Windows.Forms.Label
        Me.lblToSol = New System.Windows.Forms.Label
        Me.lblSol = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.cbSol = New System.Windows.Forms.ComboBox
        Me.FilterArrow = New System.Windows.Forms.PictureBox
        Me.lblFilters = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.ToolBar3 = New System.Windows.Forms.ToolBar
        Me.PropertiesButton = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton28 = New System.Windows.Forms.ToolBarButton
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panelmain = New System.Windows.Forms.Panel
        Me.tpTemplateLibrary = New System.Windows.Forms.TabPage
        Me.ToolBarButton8 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton5 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton6 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton7 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton9 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton10 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton11 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton12 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton13 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton14 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton15 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton16 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton17 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton18 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton19 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton20 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton21 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton22 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton23 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton24 = New System.Windows.Forms.ToolBarButton
        Me.TabControl1.SuspendLayout()
        Me.tpMissionLibrary.SuspendLayout()
        Me.FilterPanel.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.tpMissionLibrary)
        Me.TabControl1.Controls.Add(Me.tpTemplateLibrary)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(329, 208)
        Me.TabControl1.TabIndex = 1
        '
        'tpMissionLibrary
        '
        Me.tpMissionLibrary.BackColor = System.Drawing.SystemColors.Control
        Me.tpMissionLibrary.Controls.Add(Me.FilterPanel)
        Me.tpMissionLibrary.Controls.Add(Me.FilterArrow)
        Me.tpMissionLibrary.Controls.Add(Me.lblFilters)
        Me.tpMissionLibrary.Controls.Add(Me.Panel3)
        Me.tpMissionLibrary.Controls.Add(Me.Panelmain)
        Me.tpMissionLibrary.Location = New System.Drawing.Point(4, 22)
        Me.tpMissionLibrary.Name = "tpMissionLibrary"
        Me.tpMissionLibrary.Size = New System.Drawing.Size(321, 182)
        Me.tpMissionLibrary.TabIndex = 0
        Me.tpMissionLibrary.Text = "Mission Library"
        '
        'FilterPanel
        '
        Me.FilterPanel.Controls.Add(Me.Button1)
        Me.FilterPanel.Controls.Add(Me.ComboBox2)
        Me.FilterPanel.Controls.Add(Me.cbTarget)
        Me.FilterPanel.Controls.Add(Me.cbInstrument)
        Me.FilterPanel.Controls.Add(Me.Label1)
        Me.FilterPanel.Controls.Add(Me.lblInstrument)
        Me.FilterPanel.Controls.Add(Me.lblTarget)
        Me.FilterPanel.Controls.Add(Me.lblToSol)
        Me.FilterPanel.Controls.Add(Me.lblSol)
        Me.FilterPanel.Controls.Add(Me.ComboBox1)
        Me.FilterPanel.Controls.Add(Me.cbSol)
        Me.FilterPanel.Location = New System.Drawing.Point(1, 14)
        Me.FilterPanel.Name = "FilterPanel"
        Me.FilterPanel.Size = New System.Drawing.Size(319, 49)
        Me.FilterPanel.TabIndex = 31
        Me.FilterPanel.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(265, 2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(53, 44)
        Me.Button1.TabIndex = 40
        Me.Button1.Text = "Reset Filters"
        '
        'ComboBox2
        '
        Me.ComboBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.ItemHeight = 13
        Me.ComboBox2.Items.AddRange(New Object() {"Site 01", "Site 02", "Site 03", "Site 04", "Site 05"})
        Me.ComboBox2.Location = New System.Drawing.Point(179, 26)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(80, 21)
        Me.ComboBox2.TabIndex = 39
        '
        'cbTarget
        '
        Me.cbTarget.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTarget.ItemHeight = 13
        Me.cbTarget.Items.AddRange(New Object() {"Stonehenge", "Caterpillar", "Sandia", "Penultimate", "BitterRoot", "Fried Egg", "Bargerton", "Kunlun", "Humphrey"})
        Me.cbTarget.Location = New System.Drawing.Point(38, 26)
        Me.cbTarget.Name = "cbTarget"
        Me.cbTarget.Size = New System.Drawing.Size(110, 21)
        Me.cbTarget.TabIndex = 38
        '
        'cbInstrument
        '
        Me.cbInstrument.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbInstrument.ItemHeight = 13
        Me.cbInstrument.Items.AddRange(New Object() {"PanCam", "NavCam", "HazCam", "MicroImager", "Mini-TES", "Mössbauer", "APXS", "RAT", "Magnets"})
        Me.cbInstrument.Location = New System.Drawing.Point(179, 2)
        Me.cbInstrument.Name = "cbInstrument"
        Me.cbInstrument.Size = New System.Drawing.Size(80, 21)
        Me.cbInstrument.TabIndex = 37
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(153, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(26, 16)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "Site"
        '
        'lblInstrument
        '
        Me.lblInstrument.BackColor = System.Drawing.SystemColors.Control
        Me.lblInstrument.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstrument.Location = New System.Drawing.Point(153, 5)
        Me.lblInstrument.Name = "lblInstrument"
        Me.lblInstrument.Size = New System.Drawing.Size(30, 16)
        Me.lblInstrument.TabIndex = 35
        Me.lblInstrument.Text = "Instr"
        '
        'lblTarget
        '
        Me.lblTarget.BackColor = System.Drawing.SystemColors.Control
        Me.lblTarget.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTarget.Location = New System.Drawing.Point(1, 31)
        Me.lblTarget.Name = "lblTarget"
        Me.lblTarget.Size = New System.Drawing.Size(40, 16)
        Me.lblTarget.TabIndex = 34
        Me.lblTarget.Text = "Target"
        '
        'lblToSol
        '
        Me.lblToSol.BackColor = System.Drawing.SystemColors.Control
        Me.lblToSol.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToSol.Location = New System.Drawing.Point(87, 4)
        Me.lblToSol.Name = "lblToSol"
        Me.lblToSol.Size = New System.Drawing.Size(14, 16)
        Me.lblToSol.TabIndex = 33
        Me.lblToSol.Text = "to"
        '
        'lblSol
        '
        Me.lblSol.BackColor = System.Drawing.SystemColors.Control
        Me.lblSol.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSol.Location = New System.Drawing.Point(1, 5)
        Me.lblSol.Name = "lblSol"
        Me.lblSol.Size = New System.Drawing.Size(36, 16)
        Me.lblSol.TabIndex = 32
        Me.lblSol.Text = "Sol(s)"
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.ItemHeight = 13
        Me.ComboBox1.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.ComboBox1.Location = New System.Drawing.Point(104, 2)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(44, 21)
        Me.ComboBox1.TabIndex = 31
        '
        'cbSol
        '
        Me.cbSol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSol.ItemHeight = 13
        Me.cbSol.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.cbSol.Location = New System.Drawing.Point(38, 2)
        Me.cbSol.Name = "cbSol"
        Me.cbSol.Size = New System.Drawing.Size(44, 21)
        Me.cbSol.TabIndex = 30
        '
        'FilterArrow
        '
        Me.FilterArrow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FilterArrow.Image = CType(resources.GetObject("FilterArrow.Image"), System.Drawing.Image)
        Me.FilterArrow.Location = New System.Drawing.Point(2, 1)
        Me.FilterArrow.Name = "FilterArrow"
        Me.FilterArrow.Size = New System.Drawing.Size(10, 10)
        Me.FilterArrow.TabIndex = 30
        Me.FilterArrow.TabStop = False
        '
        'lblFilters
        '
        Me.lblFilters.BackColor = System.Drawing.SystemColors.Control
        Me.lblFilters.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFilters.Location = New System.Drawing.Point(15, -1)
        Me.lblFilters.Name = "lblFilters"
        Me.lblFilters.Size = New System.Drawing.Size(78, 16)
        Me.lblFilters.TabIndex = 8
        Me.lblFilters.Text = "Filters"
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.Controls.Add(Me.ToolBar3)
        Me.Panel3.Location = New System.Drawing.Point(272, 160)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(48, 24)
        Me.Panel3.TabIndex = 28
        '
        'ToolBar3
        '
        Me.ToolBar3.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBar3.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.PropertiesButton, Me.ToolBarButton28})
        Me.ToolBar3.Divider = False
        Me.ToolBar3.DropDownArrows = True
        Me.ToolBar3.ImageList = Me.ImageList1
        Me.ToolBar3.Location = New System.Drawing.Point(0, 0)
        Me.ToolBar3.Name = "ToolBar3"
        Me.ToolBar3.ShowToolTips = True
        Me.ToolBar3.Size = New System.Drawing.Size(48, 26)
        Me.ToolBar3.TabIndex = 0
        '
        'PropertiesButton
        '
        Me.PropertiesButton.ImageIndex = 8
        Me.PropertiesButton.ToolTipText = "Properties"
        '
        'ToolBarButton28
        '
        Me.ToolBarButton28.ImageIndex = 6
        Me.ToolBarButton28.ToolTipText = "Copy to Editor"
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Panelmain
        '
        Me.Panelmain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panelmain.AutoScroll = True
        Me.Panelmain.BackColor = System.Drawing.Color.White
        Me.Panelmain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panelmain.Location = New System.Drawing.Point(0, 15)
        Me.Panelmain.Name = "Panelmain"
        Me.Panelmain.Size = New System.Drawing.Size(321, 145)
        Me.Panelmain.TabIndex = 18
        '
        'tpTemplateLibrary
        '
        Me.tpTemplateLibrary.Location = New System.Drawing.Point(4, 22)
        Me.tpTemplateLibrary.Name = "tpTemplateLibrary"
        Me.tpTemplateLibrary.Size = New System.Drawing.Size(321, 182)
        Me.tpTemplateLibrary.TabIndex = 1
        Me.tpTemplateLibrary.Text = "Template Library"
        '
        'ToolBarButton8
        '
        Me.ToolBarButton8.ImageIndex = 4
        Me.ToolBarButton8.ToolTipText = "Delete"
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.ImageIndex = 0
        Me.ToolBarButton1.ToolTipText = "Ordering Constraint"
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.ImageIndex = 3
        Me.ToolBarButton2.ToolTipText = "Timing Constraint"
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.ImageIndex = 2
        Me.ToolBarButton3.ToolTipText = "Time of Sol Constraint"
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.ImageIndex = 1
        Me.ToolBarButton4.ToolTipText = "Sol Event Constraint"
        '
        'ToolBarButton5
        '
        Me.ToolBarButton5.ImageIndex = 8
        Me.ToolBarButton5.ToolTipText = "Properties"
        '
        'ToolBarButton6
        '
        Me.ToolBarButton6.ImageIndex = 5
        Me.ToolBarButton6.ToolTipText = "Check-In to Hopper"
        '
        'ToolBarButton7
        '
        Me.ToolBarButton7.ImageIndex = 7
        Me.ToolBarButton7.ToolTipText = "New Observation"
        '
        'ToolBarButton9
        '
        Me.ToolBarButton9.ImageIndex = 4
        Me.ToolBarButton9.ToolTipText = "Delete"
        '
        'ToolBarButton10
        '
        Me.ToolBarButton10.ImageIndex = 0
        Me.ToolBarButton10.ToolTipText = "Ordering Constraint"
        '
        'ToolBarButton11
        '
        Me.ToolBarButton11.ImageIndex = 3
        Me.ToolBarButton11.ToolTipText = "Timing Constraint"
        '
        'ToolBarButton12
        '
        Me.ToolBarButton12.ImageIndex = 2
        Me.ToolBarButton12.ToolTipText = "Time of Sol Constraint"
        '
        'ToolBarButton13
        '
        Me.ToolBarButton13.ImageIndex = 1
        Me.ToolBarButton13.ToolTipText = "Sol Event Constraint"
        '
        'ToolBarButton14
        '
        Me.ToolBarButton14.ImageIndex = 8
        Me.ToolBarButton14.ToolTipText = "Properties"
        '
        'ToolBarButton15
        '
        Me.ToolBarButton15.ImageIndex = 5
        Me.ToolBarButton15.ToolTipText = "Check-In to Hopper"
        '
        'ToolBarButton16
        '
        Me.ToolBarButton16.ImageIndex = 7
        Me.ToolBarButton16.ToolTipText = "New Observation"
        '
        'ToolBarButton17
        '
        Me.ToolBarButton17.ImageIndex = 4
        Me.ToolBarButton17.ToolTipText = "Delete"
        '
        'ToolBarButton18
        '
        Me.ToolBarButton18.ImageIndex = 0
        Me.ToolBarButton18.ToolTipText = "Ordering Constraint"
        '
        'ToolBarButton19
        '
        Me.ToolBarButton19.ImageIndex = 3
        Me.ToolBarButton19.ToolTipText = "Timing Constraint"
        '
        'ToolBarButton20
        '
        Me.ToolBarButton20.ImageIndex = 2
        Me.ToolBarButton20.ToolTipText = "Time of Sol Constraint"
        '
        'ToolBarButton21
        '
        Me.ToolBarButton21.ImageIndex = 1
        Me.ToolBarButton21.ToolTipText = "Sol Event Constraint"
        '
        'ToolBarButton22
        '
        Me.ToolBarButton22.ImageIndex = 8
        Me.ToolBarButton22.ToolTipText = "Properties"
        '
        'ToolBarButton23
        '
        Me.ToolBarButton23.ImageIndex = 5
        Me.ToolBarButton23.ToolTipText = "Check-In to Hopper"
        '
        'ToolBarButton24
        '
        Me.ToolBarButton24.ImageIndex = 7
        Me.ToolBarButton24.ToolTipText = "New Observation"
        '
        'MissionLib
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(329, 208)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Location = New System.Drawing.Point(673, 0)
        Me.Name = "MissionLib"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TopMost = True
        Me.TabControl1.ResumeLayout(False)
        Me.tpMissionLibrary.ResumeLayout(False)
        Me.FilterPanel.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
