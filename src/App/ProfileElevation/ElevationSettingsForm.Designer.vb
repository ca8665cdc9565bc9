Namespace App.ProfileElevation
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ElevationSettingsForm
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
    Public WithEvents cmdSelect As System.Windows.Forms.Button
    Public WithEvents txtFilter As System.Windows.Forms.TextBox
    Public WithEvents cmdUnsel As System.Windows.Forms.Button
    Public WithEvents lstLayers As System.Windows.Forms.CheckedListBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdExit As System.Windows.Forms.Button
    Public HelpToolTip As System.Windows.Forms.ToolTip
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.HelpToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdSelect = New System.Windows.Forms.Button()
        Me.txtFilter = New System.Windows.Forms.TextBox()
        Me.cmdUnsel = New System.Windows.Forms.Button()
        Me.lstLayers = New System.Windows.Forms.CheckedListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.chkProfileElevation = New System.Windows.Forms.CheckBox()
        Me.cmd2Profile = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cb_ProfileNames = New System.Windows.Forms.ComboBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage_Profile = New System.Windows.Forms.TabPage()
        Me.tb_Profile_User_Elevation = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tb_Offset_Profile = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkUserElevation = New System.Windows.Forms.CheckBox()
        Me.TabPage_Section = New System.Windows.Forms.TabPage()
        Me.tb_UserElevationSection = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tb_Offset_Section = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.chkUserElevationSection = New System.Windows.Forms.CheckBox()
        Me.chkUseSectionSurfaceElev = New System.Windows.Forms.CheckBox()
        Me.cb_SectionSurfaceName = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox_Block = New System.Windows.Forms.GroupBox()
        Me.cb_BlockName = New System.Windows.Forms.ComboBox()
        Me.chkErasePrevious = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Frame1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage_Profile.SuspendLayout()
        Me.TabPage_Section.SuspendLayout()
        Me.GroupBox_Block.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdSelect
        '
        Me.cmdSelect.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelect.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelect.Location = New System.Drawing.Point(14, 350)
        Me.cmdSelect.Name = "cmdSelect"
        Me.cmdSelect.Size = New System.Drawing.Size(71, 19)
        Me.cmdSelect.TabIndex = 0
        Me.cmdSelect.Text = "&All"
        Me.HelpToolTip.SetToolTip(Me.cmdSelect, "Select All layers in the list box.")
        Me.cmdSelect.UseVisualStyleBackColor = False
        '
        'txtFilter
        '
        Me.txtFilter.AcceptsReturn = True
        Me.txtFilter.AutoSize = False
        Me.txtFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtFilter.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFilter.Location = New System.Drawing.Point(8, 24)
        Me.txtFilter.MaxLength = 0
        Me.txtFilter.Name = "txtFilter"
        Me.txtFilter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFilter.Size = New System.Drawing.Size(180, 19)
        Me.txtFilter.TabIndex = 3
        Me.HelpToolTip.SetToolTip(Me.txtFilter, "Type a search string for Style names.")
        '
        'cmdUnsel
        '
        Me.cmdUnsel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdUnsel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdUnsel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdUnsel.Location = New System.Drawing.Point(104, 350)
        Me.cmdUnsel.Name = "cmdUnsel"
        Me.cmdUnsel.Size = New System.Drawing.Size(71, 19)
        Me.cmdUnsel.TabIndex = 2
        Me.cmdUnsel.Text = "&None"
        Me.HelpToolTip.SetToolTip(Me.cmdUnsel, "Select No layers in the list box.")
        Me.cmdUnsel.UseVisualStyleBackColor = False
        '
        'lstLayers
        '
        Me.lstLayers.BackColor = System.Drawing.SystemColors.Window
        Me.lstLayers.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstLayers.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstLayers.Location = New System.Drawing.Point(8, 62)
        Me.lstLayers.Name = "lstLayers"
        Me.lstLayers.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstLayers.Size = New System.Drawing.Size(180, 274)
        Me.lstLayers.Sorted = True
        Me.lstLayers.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Window
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(180, 14)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Style &Filter:"
        Me.HelpToolTip.SetToolTip(Me.Label1, "Search the style list box.")
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.cmdSelect)
        Me.Frame1.Controls.Add(Me.txtFilter)
        Me.Frame1.Controls.Add(Me.cmdUnsel)
        Me.Frame1.Controls.Add(Me.lstLayers)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(314, 2)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(198, 380)
        Me.Frame1.TabIndex = 1
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Select Blocks "
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(9, 382)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(98, 27)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "&Start"
        Me.HelpToolTip.SetToolTip(Me.cmdOK, "Start command")
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(407, 382)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(98, 27)
        Me.cmdExit.TabIndex = 4
        Me.cmdExit.Text = "&Cancel"
        Me.HelpToolTip.SetToolTip(Me.cmdExit, "Exit Command")
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'chkProfileElevation
        '
        Me.chkProfileElevation.Checked = True
        Me.chkProfileElevation.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkProfileElevation.Location = New System.Drawing.Point(8, 67)
        Me.chkProfileElevation.Name = "chkProfileElevation"
        Me.chkProfileElevation.Size = New System.Drawing.Size(284, 41)
        Me.chkProfileElevation.TabIndex = 9
        Me.chkProfileElevation.Text = "Place Blocks at every [Offset Distance] along the Profile at the intervening Elev" &
    "ation "
        '
        'cmd2Profile
        '
        Me.cmd2Profile.Location = New System.Drawing.Point(6, 46)
        Me.cmd2Profile.Name = "cmd2Profile"
        Me.cmd2Profile.Size = New System.Drawing.Size(89, 23)
        Me.cmd2Profile.TabIndex = 10
        Me.cmd2Profile.Text = "2Profile"
        Me.cmd2Profile.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(6, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 23)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Profile Name:"
        '
        'cb_ProfileNames
        '
        Me.cb_ProfileNames.FormattingEnabled = True
        Me.cb_ProfileNames.Location = New System.Drawing.Point(102, 20)
        Me.cb_ProfileNames.Name = "cb_ProfileNames"
        Me.cb_ProfileNames.Size = New System.Drawing.Size(186, 21)
        Me.cb_ProfileNames.Sorted = True
        Me.cb_ProfileNames.TabIndex = 12
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage_Profile)
        Me.TabControl1.Controls.Add(Me.TabPage_Section)
        Me.TabControl1.Location = New System.Drawing.Point(9, 13)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(299, 365)
        Me.TabControl1.TabIndex = 13
        '
        'TabPage_Profile
        '
        Me.TabPage_Profile.Controls.Add(Me.tb_Profile_User_Elevation)
        Me.TabPage_Profile.Controls.Add(Me.Label5)
        Me.TabPage_Profile.Controls.Add(Me.Label4)
        Me.TabPage_Profile.Controls.Add(Me.tb_Offset_Profile)
        Me.TabPage_Profile.Controls.Add(Me.Label3)
        Me.TabPage_Profile.Controls.Add(Me.chkUserElevation)
        Me.TabPage_Profile.Controls.Add(Me.cmd2Profile)
        Me.TabPage_Profile.Controls.Add(Me.chkProfileElevation)
        Me.TabPage_Profile.Controls.Add(Me.Label2)
        Me.TabPage_Profile.Controls.Add(Me.cb_ProfileNames)
        Me.TabPage_Profile.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Profile.Name = "TabPage_Profile"
        Me.TabPage_Profile.Size = New System.Drawing.Size(291, 339)
        Me.TabPage_Profile.TabIndex = 0
        Me.TabPage_Profile.Text = "Profile"
        Me.TabPage_Profile.UseVisualStyleBackColor = True
        '
        'tb_Profile_User_Elevation
        '
        Me.tb_Profile_User_Elevation.Location = New System.Drawing.Point(8, 143)
        Me.tb_Profile_User_Elevation.Name = "tb_Profile_User_Elevation"
        Me.tb_Profile_User_Elevation.Size = New System.Drawing.Size(70, 20)
        Me.tb_Profile_User_Elevation.TabIndex = 16
        Me.tb_Profile_User_Elevation.Text = "13.5"
        '
        'Label5
        '
        Me.Label5.Enabled = False
        Me.Label5.Location = New System.Drawing.Point(84, 146)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 23)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Value"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(84, 171)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 23)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Offset"
        '
        'tb_Offset_Profile
        '
        Me.tb_Offset_Profile.Location = New System.Drawing.Point(8, 171)
        Me.tb_Offset_Profile.Name = "tb_Offset_Profile"
        Me.tb_Offset_Profile.Size = New System.Drawing.Size(70, 20)
        Me.tb_Offset_Profile.TabIndex = 13
        Me.tb_Offset_Profile.Text = "30"
        '
        'Label3
        '
        Me.Label3.Enabled = False
        Me.Label3.Location = New System.Drawing.Point(8, 124)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(153, 16)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Use User Elevation "
        '
        'chkUserElevation
        '
        Me.chkUserElevation.Enabled = False
        Me.chkUserElevation.Location = New System.Drawing.Point(4, 122)
        Me.chkUserElevation.Name = "chkUserElevation"
        Me.chkUserElevation.Size = New System.Drawing.Size(189, 19)
        Me.chkUserElevation.TabIndex = 8
        '
        'TabPage_Section
        '
        Me.TabPage_Section.Controls.Add(Me.tb_UserElevationSection)
        Me.TabPage_Section.Controls.Add(Me.Label6)
        Me.TabPage_Section.Controls.Add(Me.Label7)
        Me.TabPage_Section.Controls.Add(Me.tb_Offset_Section)
        Me.TabPage_Section.Controls.Add(Me.Label8)
        Me.TabPage_Section.Controls.Add(Me.Label9)
        Me.TabPage_Section.Controls.Add(Me.chkUserElevationSection)
        Me.TabPage_Section.Controls.Add(Me.chkUseSectionSurfaceElev)
        Me.TabPage_Section.Controls.Add(Me.cb_SectionSurfaceName)
        Me.TabPage_Section.Controls.Add(Me.Label10)
        Me.TabPage_Section.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Section.Name = "TabPage_Section"
        Me.TabPage_Section.Size = New System.Drawing.Size(291, 339)
        Me.TabPage_Section.TabIndex = 1
        Me.TabPage_Section.Text = "Section"
        Me.TabPage_Section.UseVisualStyleBackColor = True
        '
        'tb_UserElevationSection
        '
        Me.tb_UserElevationSection.Location = New System.Drawing.Point(13, 116)
        Me.tb_UserElevationSection.Name = "tb_UserElevationSection"
        Me.tb_UserElevationSection.Size = New System.Drawing.Size(70, 20)
        Me.tb_UserElevationSection.TabIndex = 23
        Me.tb_UserElevationSection.Text = "13.5"
        '
        'Label6
        '
        Me.Label6.Enabled = False
        Me.Label6.Location = New System.Drawing.Point(89, 118)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 23)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Value"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(85, 216)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 23)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "Offset"
        '
        'tb_Offset_Section
        '
        Me.tb_Offset_Section.Location = New System.Drawing.Point(9, 216)
        Me.tb_Offset_Section.Name = "tb_Offset_Section"
        Me.tb_Offset_Section.Size = New System.Drawing.Size(70, 20)
        Me.tb_Offset_Section.TabIndex = 20
        Me.tb_Offset_Section.Text = "30"
        '
        'Label8
        '
        Me.Label8.Enabled = False
        Me.Label8.Location = New System.Drawing.Point(9, 96)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(153, 23)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Use User Elevation "
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(10, 202)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(135, 13)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Place Blocks at every [Offset Dis" &
    "tance] along the Section Upslope and Downslope View"
        '
        'chkUserElevationSection
        '
        Me.chkUserElevationSection.Enabled = False
        Me.chkUserElevationSection.Location = New System.Drawing.Point(6, 94)
        Me.chkUserElevationSection.Name = "chkUserElevationSection"
        Me.chkUserElevationSection.Size = New System.Drawing.Size(130, 19)
        Me.chkUserElevationSection.TabIndex = 17
        '
        'chkUseSectionSurfaceElev
        '
        Me.chkUseSectionSurfaceElev.Checked = True
        Me.chkUseSectionSurfaceElev.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUseSectionSurfaceElev.Location = New System.Drawing.Point(7, 49)
        Me.chkUseSectionSurfaceElev.Name = "chkUseSectionSurfaceElev"
        Me.chkUseSectionSurfaceElev.Size = New System.Drawing.Size(289, 37)
        Me.chkUseSectionSurfaceElev.TabIndex = 16
        Me.chkUseSectionSurfaceElev.Text = "Place Blocks along Section Surface every [Offset Distance] and place at surface e" &
    "levation"
        '
        'cb_SectionSurfaceName
        '
        Me.cb_SectionSurfaceName.FormattingEnabled = True
        Me.cb_SectionSurfaceName.Location = New System.Drawing.Point(100, 16)
        Me.cb_SectionSurfaceName.Name = "cb_SectionSurfaceName"
        Me.cb_SectionSurfaceName.Size = New System.Drawing.Size(186, 21)
        Me.cb_SectionSurfaceName.Sorted = True
        Me.cb_SectionSurfaceName.TabIndex = 14
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(4, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 23)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "Surface Name:"
        '
        'GroupBox_Block
        '
        Me.GroupBox_Block.Controls.Add(Me.cb_BlockName)
        Me.GroupBox_Block.Controls.Add(Me.chkErasePrevious)
        Me.GroupBox_Block.Enabled = False
        Me.GroupBox_Block.Location = New System.Drawing.Point(315, 382)
        Me.GroupBox_Block.Name = "GroupBox_Block"
        Me.GroupBox_Block.Size = New System.Drawing.Size(82, 27)
        Me.GroupBox_Block.TabIndex = 14
        Me.GroupBox_Block.TabStop = False
        '
        'cb_BlockName
        '
        Me.cb_BlockName.FormattingEnabled = True
        Me.cb_BlockName.Location = New System.Drawing.Point(56, 7)
        Me.cb_BlockName.Name = "cb_BlockName"
        Me.cb_BlockName.Size = New System.Drawing.Size(171, 21)
        Me.cb_BlockName.TabIndex = 16
        '
        'chkErasePrevious
        '
        Me.chkErasePrevious.Location = New System.Drawing.Point(-381, 7)
        Me.chkErasePrevious.Name = "chkErasePrevious"
        Me.chkErasePrevious.Size = New System.Drawing.Size(200, 21)
        Me.chkErasePrevious.TabIndex = 15
        Me.chkErasePrevious.Text = "Erase Previous Block Locations"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(364, 394)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(36, 16)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "Style:"
        '
        'ElevationSettingsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(515, 418)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.GroupBox_Block)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.Frame1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Name = "ElevationSettingsForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hatch Block"
        Me.TopMost = True
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage_Profile.ResumeLayout(False)
        Me.TabPage_Profile.PerformLayout()
        Me.TabPage_Section.ResumeLayout(False)
        Me.TabPage_Section.PerformLayout()
        Me.GroupBox_Block.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkProfileElevation As System.Windows.Forms.CheckBox
    Public WithEvents cmd2Profile As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cb_ProfileNames As System.Windows.Forms.ComboBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage_Profile As System.Windows.Forms.TabPage
    Friend WithEvents tb_Profile_User_Elevation As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tb_Offset_Profile As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkUserElevation As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage_Section As System.Windows.Forms.TabPage
    Friend WithEvents tb_UserElevationSection As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tb_Offset_Section As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chkUserElevationSection As System.Windows.Forms.CheckBox
    Friend WithEvents chkUseSectionSurfaceElev As System.Windows.Forms.CheckBox
    Friend WithEvents cb_SectionSurfaceName As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox_Block As System.Windows.Forms.GroupBox
    Friend WithEvents cb_BlockName As System.Windows.Forms.ComboBox
    Friend WithEvents chkErasePrevious As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
End Class
End Namespace
