<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainMenu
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
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem7 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem8 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem9 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem10 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem11 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem12 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem13 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem14 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem15 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem16 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem17 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem18 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem19 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem20 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarGroup4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem21 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem22 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem23 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem24 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem25 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem26 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem27 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem28 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainMenu))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.LogoutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.exMainMenu = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.exMainMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.HelpMenu})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1161, 24)
        Me.MenuStrip1.TabIndex = 1
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LogoutToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(37, 20)
        Me.FileMenu.Text = "&File"
        '
        'LogoutToolStripMenuItem
        '
        Me.LogoutToolStripMenuItem.Name = "LogoutToolStripMenuItem"
        Me.LogoutToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.LogoutToolStripMenuItem.Text = "&Logout"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator8, Me.AboutToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(44, 20)
        Me.HelpMenu.Text = "&Help"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(116, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.AboutToolStripMenuItem.Text = "&About ..."
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.exMainMenu)
        Me.SplitContainer1.Size = New System.Drawing.Size(1161, 720)
        Me.SplitContainer1.SplitterDistance = 200
        Me.SplitContainer1.TabIndex = 0
        '
        'exMainMenu
        '
        Me.exMainMenu.Dock = System.Windows.Forms.DockStyle.Fill
        UltraExplorerBarItem1.Key = "Patient"
        Appearance1.Image = Global.My.Resources.Resources.Users
        UltraExplorerBarItem1.Settings.AppearancesLarge.Appearance = Appearance1
        UltraExplorerBarItem1.Text = "Patient"
        UltraExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1})
        UltraExplorerBarGroup1.Key = "Main"
        UltraExplorerBarGroup1.Text = "Main"
        UltraExplorerBarItem2.Key = "Address Type"
        Appearance2.Image = Global.My.Resources.Resources.System
        UltraExplorerBarItem2.Settings.AppearancesLarge.Appearance = Appearance2
        UltraExplorerBarItem2.Text = "Address Type"
        UltraExplorerBarItem2.Visible = False
        UltraExplorerBarItem3.Key = "Attachment Type"
        Appearance3.Image = Global.My.Resources.Resources.System
        UltraExplorerBarItem3.Settings.AppearancesLarge.Appearance = Appearance3
        UltraExplorerBarItem3.Text = "Attachment Type"
        UltraExplorerBarItem3.Visible = False
        UltraExplorerBarItem4.Key = "Company Type"
        Appearance4.Image = Global.My.Resources.Resources.System
        UltraExplorerBarItem4.Settings.AppearancesLarge.Appearance = Appearance4
        UltraExplorerBarItem4.Text = "Company Type"
        UltraExplorerBarItem4.Visible = False
        UltraExplorerBarItem5.Key = "Privileges"
        Appearance5.Image = Global.My.Resources.Resources.System
        UltraExplorerBarItem5.Settings.AppearancesLarge.Appearance = Appearance5
        UltraExplorerBarItem5.Text = "Privileges"
        UltraExplorerBarItem5.Visible = False
        UltraExplorerBarItem6.Key = "Departments"
        Appearance6.Image = Global.My.Resources.Resources.System
        UltraExplorerBarItem6.Settings.AppearancesLarge.Appearance = Appearance6
        UltraExplorerBarItem6.Text = "Departments"
        UltraExplorerBarItem6.Visible = False
        UltraExplorerBarItem7.Key = "Salutation"
        Appearance7.Image = Global.My.Resources.Resources.System
        UltraExplorerBarItem7.Settings.AppearancesLarge.Appearance = Appearance7
        UltraExplorerBarItem7.Text = "Salutation"
        UltraExplorerBarItem7.Visible = False
        UltraExplorerBarItem8.Key = "Attachment"
        UltraExplorerBarItem8.Text = "Attachment"
        UltraExplorerBarItem8.Visible = False
        UltraExplorerBarItem9.Key = "Site"
        Appearance8.Image = Global.My.Resources.Resources.System
        UltraExplorerBarItem9.Settings.AppearancesLarge.Appearance = Appearance8
        UltraExplorerBarItem9.Text = "Site"
        UltraExplorerBarItem10.Key = "Stage"
        Appearance9.Image = Global.My.Resources.Resources.System
        UltraExplorerBarItem10.Settings.AppearancesLarge.Appearance = Appearance9
        UltraExplorerBarItem10.Text = "Stage"
        UltraExplorerBarItem11.Key = "Outcome"
        Appearance10.Image = Global.My.Resources.Resources.System
        UltraExplorerBarItem11.Settings.AppearancesLarge.Appearance = Appearance10
        UltraExplorerBarItem11.Text = "Outcome"
        UltraExplorerBarItem12.Key = "Machine"
        Appearance11.Image = Global.My.Resources.Resources.System
        UltraExplorerBarItem12.Settings.AppearancesLarge.Appearance = Appearance11
        UltraExplorerBarItem12.Text = "Machine"
        UltraExplorerBarItem13.Key = "Humidifier"
        Appearance12.Image = Global.My.Resources.Resources.System
        UltraExplorerBarItem13.Settings.AppearancesLarge.Appearance = Appearance12
        UltraExplorerBarItem13.Text = "Humidifier"
        UltraExplorerBarGroup2.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem2, UltraExplorerBarItem3, UltraExplorerBarItem4, UltraExplorerBarItem5, UltraExplorerBarItem6, UltraExplorerBarItem7, UltraExplorerBarItem8, UltraExplorerBarItem9, UltraExplorerBarItem10, UltraExplorerBarItem11, UltraExplorerBarItem12, UltraExplorerBarItem13})
        UltraExplorerBarGroup2.Key = "Maintenance"
        UltraExplorerBarGroup2.Text = "Maintenance"
        UltraExplorerBarItem14.Key = "Users"
        Appearance13.Image = Global.My.Resources.Resources.Users
        UltraExplorerBarItem14.Settings.AppearancesLarge.Appearance = Appearance13
        UltraExplorerBarItem14.Text = "Users"
        UltraExplorerBarItem15.Key = "Company Information"
        Appearance14.Image = Global.My.Resources.Resources.CompanyInfo
        UltraExplorerBarItem15.Settings.AppearancesLarge.Appearance = Appearance14
        UltraExplorerBarItem15.Text = "Company Information"
        UltraExplorerBarItem15.Visible = False
        UltraExplorerBarItem16.Key = "Configurations"
        Appearance15.Image = Global.My.Resources.Resources.Configuration
        UltraExplorerBarItem16.Settings.AppearancesLarge.Appearance = Appearance15
        UltraExplorerBarItem16.Text = "Configurations"
        UltraExplorerBarItem16.Visible = False
        UltraExplorerBarItem17.Key = "Defaults"
        Appearance16.Image = Global.My.Resources.Resources.Default1
        UltraExplorerBarItem17.Settings.AppearancesLarge.Appearance = Appearance16
        UltraExplorerBarItem17.Text = "Defaults"
        UltraExplorerBarItem18.Key = "Database Management"
        UltraExplorerBarItem18.Text = "Database Management"
        UltraExplorerBarItem18.Visible = False
        UltraExplorerBarItem19.Key = "Security"
        UltraExplorerBarItem19.Text = "Security"
        UltraExplorerBarItem19.Visible = False
        UltraExplorerBarItem20.Key = "Options"
        UltraExplorerBarItem20.Text = "Options"
        UltraExplorerBarItem20.Visible = False
        UltraExplorerBarGroup3.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem14, UltraExplorerBarItem15, UltraExplorerBarItem16, UltraExplorerBarItem17, UltraExplorerBarItem18, UltraExplorerBarItem19, UltraExplorerBarItem20})
        UltraExplorerBarGroup3.Key = "Administration"
        UltraExplorerBarGroup3.Text = "Administration"
        UltraExplorerBarItem21.Key = "Patient Location"
        Appearance17.Image = Global.My.Resources.Resources.Report50
        UltraExplorerBarItem21.Settings.AppearancesLarge.Appearance = Appearance17
        UltraExplorerBarItem21.Text = "Patient Location"
        UltraExplorerBarItem22.Key = "Stage Location"
        Appearance18.Image = Global.My.Resources.Resources.Report50
        UltraExplorerBarItem22.Settings.AppearancesLarge.Appearance = Appearance18
        UltraExplorerBarItem22.Text = "Stage Location"
        UltraExplorerBarItem23.Key = "Lost Equipment"
        Appearance19.Image = Global.My.Resources.Resources.Report50
        UltraExplorerBarItem23.Settings.AppearancesLarge.Appearance = Appearance19
        UltraExplorerBarItem23.Text = "Lost Equipment"
        UltraExplorerBarItem24.Key = "Equipment by Brand"
        Appearance20.Image = Global.My.Resources.Resources.Report50
        UltraExplorerBarItem24.Settings.AppearancesLarge.Appearance = Appearance20
        UltraExplorerBarItem24.Text = "Equipment by Brand"
        UltraExplorerBarItem25.Key = "Overdue Patients"
        Appearance21.Image = Global.My.Resources.Resources.Report50
        UltraExplorerBarItem25.Settings.AppearancesLarge.Appearance = Appearance21
        UltraExplorerBarItem25.Text = "Overdue Patients"
        UltraExplorerBarGroup4.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem21, UltraExplorerBarItem22, UltraExplorerBarItem23, UltraExplorerBarItem24, UltraExplorerBarItem25})
        UltraExplorerBarGroup4.Key = "Reports"
        UltraExplorerBarGroup4.Text = "Reports"
        UltraExplorerBarItem26.Key = "Customers"
        Appearance22.Image = Global.My.Resources.Resources.Address
        UltraExplorerBarItem26.Settings.AppearancesLarge.Appearance = Appearance22
        UltraExplorerBarItem26.Text = "Customers"
        UltraExplorerBarItem27.Key = "Suppliers"
        Appearance23.Image = Global.My.Resources.Resources.Address
        UltraExplorerBarItem27.Settings.AppearancesLarge.Appearance = Appearance23
        UltraExplorerBarItem27.Text = "Suppliers"
        UltraExplorerBarItem28.Key = "Employees"
        Appearance24.Image = Global.My.Resources.Resources.Address
        UltraExplorerBarItem28.Settings.AppearancesLarge.Appearance = Appearance24
        UltraExplorerBarItem28.Text = "Employees"
        UltraExplorerBarGroup5.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem26, UltraExplorerBarItem27, UltraExplorerBarItem28})
        UltraExplorerBarGroup5.Key = "Contacts"
        UltraExplorerBarGroup5.Text = "Contacts"
        UltraExplorerBarGroup5.Visible = False
        Me.exMainMenu.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2, UltraExplorerBarGroup3, UltraExplorerBarGroup4, UltraExplorerBarGroup5})
        Me.exMainMenu.GroupSettings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.LargeImagesWithText
        Me.exMainMenu.ImageSizeLarge = New System.Drawing.Size(50, 50)
        Me.exMainMenu.Location = New System.Drawing.Point(0, 0)
        Me.exMainMenu.Name = "exMainMenu"
        Me.exMainMenu.Size = New System.Drawing.Size(196, 716)
        Me.exMainMenu.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.Listbar
        Me.exMainMenu.TabIndex = 0
        Me.exMainMenu.UseOsThemes = Infragistics.Win.DefaultableBoolean.True
        '
        'frmMainMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1161, 720)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMainMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Main"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.exMainMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents LogoutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents exMainMenu As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar

End Class
