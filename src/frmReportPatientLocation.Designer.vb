<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportPatientLocation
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
        Me.components = New System.ComponentModel.Container
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.scDisplay = New System.Windows.Forms.SplitContainer
        Me.grpFilter = New Infragistics.Win.Misc.UltraGroupBox
        Me.chkFilterSite = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmbDateTo = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.cmbDateFrom = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.chkFilterDate = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmbSite = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.lblDateTo = New Infragistics.Win.Misc.UltraLabel
        Me.lblDateFrom = New Infragistics.Win.Misc.UltraLabel
        Me.btnApplyFilter = New Infragistics.Win.Misc.UltraButton
        Me.dgDisplay = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.uxbCommands = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.xeExport = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.sfdExport = New System.Windows.Forms.SaveFileDialog
        Me.scDisplay.Panel1.SuspendLayout()
        Me.scDisplay.Panel2.SuspendLayout()
        Me.scDisplay.SuspendLayout()
        CType(Me.grpFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFilter.SuspendLayout()
        CType(Me.cmbDateTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDateFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxbCommands, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'scDisplay
        '
        Me.scDisplay.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.scDisplay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scDisplay.Location = New System.Drawing.Point(0, 0)
        Me.scDisplay.Name = "scDisplay"
        '
        'scDisplay.Panel1
        '
        Me.scDisplay.Panel1.Controls.Add(Me.grpFilter)
        Me.scDisplay.Panel1.Controls.Add(Me.dgDisplay)
        '
        'scDisplay.Panel2
        '
        Me.scDisplay.Panel2.Controls.Add(Me.uxbCommands)
        Me.scDisplay.Size = New System.Drawing.Size(1065, 752)
        Me.scDisplay.SplitterDistance = 905
        Me.scDisplay.TabIndex = 0
        '
        'grpFilter
        '
        Me.grpFilter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpFilter.Controls.Add(Me.chkFilterSite)
        Me.grpFilter.Controls.Add(Me.cmbDateTo)
        Me.grpFilter.Controls.Add(Me.cmbDateFrom)
        Me.grpFilter.Controls.Add(Me.chkFilterDate)
        Me.grpFilter.Controls.Add(Me.cmbSite)
        Me.grpFilter.Controls.Add(Me.lblDateTo)
        Me.grpFilter.Controls.Add(Me.lblDateFrom)
        Me.grpFilter.Controls.Add(Me.btnApplyFilter)
        Me.grpFilter.Location = New System.Drawing.Point(3, 10)
        Me.grpFilter.Name = "grpFilter"
        Me.grpFilter.Size = New System.Drawing.Size(895, 96)
        Me.grpFilter.TabIndex = 1
        Me.grpFilter.Text = "Filter"
        '
        'chkFilterSite
        '
        Me.chkFilterSite.Location = New System.Drawing.Point(6, 60)
        Me.chkFilterSite.Name = "chkFilterSite"
        Me.chkFilterSite.Size = New System.Drawing.Size(63, 20)
        Me.chkFilterSite.TabIndex = 5
        Me.chkFilterSite.Text = "Site :"
        '
        'cmbDateTo
        '
        Me.cmbDateTo.BackColor = System.Drawing.SystemColors.Window
        Me.cmbDateTo.DateButtons.Add(DateButton1)
        Me.cmbDateTo.Location = New System.Drawing.Point(362, 30)
        Me.cmbDateTo.Name = "cmbDateTo"
        Me.cmbDateTo.NonAutoSizeHeight = 21
        Me.cmbDateTo.Size = New System.Drawing.Size(123, 21)
        Me.cmbDateTo.TabIndex = 4
        '
        'cmbDateFrom
        '
        Me.cmbDateFrom.BackColor = System.Drawing.SystemColors.Window
        Me.cmbDateFrom.DateButtons.Add(DateButton2)
        Me.cmbDateFrom.Location = New System.Drawing.Point(127, 30)
        Me.cmbDateFrom.Name = "cmbDateFrom"
        Me.cmbDateFrom.NonAutoSizeHeight = 21
        Me.cmbDateFrom.Size = New System.Drawing.Size(123, 21)
        Me.cmbDateFrom.TabIndex = 2
        '
        'chkFilterDate
        '
        Me.chkFilterDate.Checked = True
        Me.chkFilterDate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFilterDate.Location = New System.Drawing.Point(7, 30)
        Me.chkFilterDate.Name = "chkFilterDate"
        Me.chkFilterDate.Size = New System.Drawing.Size(63, 20)
        Me.chkFilterDate.TabIndex = 0
        Me.chkFilterDate.Text = "Date :"
        '
        'cmbSite
        '
        Me.cmbSite.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbSite.DisplayLayout.Appearance = Appearance13
        Me.cmbSite.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbSite.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance1.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance1.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance1.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbSite.DisplayLayout.GroupByBox.Appearance = Appearance1
        Appearance2.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbSite.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance2
        Me.cmbSite.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance3.BackColor2 = System.Drawing.SystemColors.Control
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbSite.DisplayLayout.GroupByBox.PromptAppearance = Appearance3
        Me.cmbSite.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbSite.DisplayLayout.MaxRowScrollRegions = 1
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbSite.DisplayLayout.Override.ActiveCellAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.SystemColors.Highlight
        Appearance5.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbSite.DisplayLayout.Override.ActiveRowAppearance = Appearance5
        Me.cmbSite.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbSite.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSite.DisplayLayout.Override.CardAreaAppearance = Appearance6
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Appearance7.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbSite.DisplayLayout.Override.CellAppearance = Appearance7
        Me.cmbSite.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbSite.DisplayLayout.Override.CellPadding = 0
        Appearance8.BackColor = System.Drawing.SystemColors.Control
        Appearance8.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance8.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbSite.DisplayLayout.Override.GroupByRowAppearance = Appearance8
        Appearance9.TextHAlignAsString = "Left"
        Me.cmbSite.DisplayLayout.Override.HeaderAppearance = Appearance9
        Me.cmbSite.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbSite.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.cmbSite.DisplayLayout.Override.RowAppearance = Appearance10
        Me.cmbSite.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance11.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbSite.DisplayLayout.Override.TemplateAddRowAppearance = Appearance11
        Me.cmbSite.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbSite.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbSite.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbSite.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbSite.Location = New System.Drawing.Point(75, 57)
        Me.cmbSite.Name = "cmbSite"
        Me.cmbSite.Size = New System.Drawing.Size(175, 22)
        Me.cmbSite.TabIndex = 6
        '
        'lblDateTo
        '
        Me.lblDateTo.Location = New System.Drawing.Point(281, 33)
        Me.lblDateTo.Name = "lblDateTo"
        Me.lblDateTo.Size = New System.Drawing.Size(75, 18)
        Me.lblDateTo.TabIndex = 3
        Me.lblDateTo.Text = "To :"
        '
        'lblDateFrom
        '
        Me.lblDateFrom.Location = New System.Drawing.Point(76, 33)
        Me.lblDateFrom.Name = "lblDateFrom"
        Me.lblDateFrom.Size = New System.Drawing.Size(45, 18)
        Me.lblDateFrom.TabIndex = 1
        Me.lblDateFrom.Text = "From :"
        '
        'btnApplyFilter
        '
        Me.btnApplyFilter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApplyFilter.Location = New System.Drawing.Point(794, 27)
        Me.btnApplyFilter.Name = "btnApplyFilter"
        Me.btnApplyFilter.Size = New System.Drawing.Size(95, 53)
        Me.btnApplyFilter.TabIndex = 7
        Me.btnApplyFilter.Text = "Apply"
        '
        'dgDisplay
        '
        Me.dgDisplay.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgDisplay.DisplayLayout.Appearance = Appearance18
        Me.dgDisplay.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgDisplay.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgDisplay.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance19.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance19.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance19.BorderColor = System.Drawing.SystemColors.Window
        Me.dgDisplay.DisplayLayout.GroupByBox.Appearance = Appearance19
        Appearance20.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgDisplay.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance20
        Me.dgDisplay.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance21.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance21.BackColor2 = System.Drawing.SystemColors.Control
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgDisplay.DisplayLayout.GroupByBox.PromptAppearance = Appearance21
        Me.dgDisplay.DisplayLayout.MaxColScrollRegions = 1
        Me.dgDisplay.DisplayLayout.MaxRowScrollRegions = 1
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Appearance22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgDisplay.DisplayLayout.Override.ActiveCellAppearance = Appearance22
        Appearance23.BackColor = System.Drawing.SystemColors.Highlight
        Appearance23.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgDisplay.DisplayLayout.Override.ActiveRowAppearance = Appearance23
        Me.dgDisplay.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.dgDisplay.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgDisplay.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgDisplay.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgDisplay.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance24.BackColor = System.Drawing.SystemColors.Window
        Me.dgDisplay.DisplayLayout.Override.CardAreaAppearance = Appearance24
        Appearance25.BorderColor = System.Drawing.Color.Silver
        Appearance25.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgDisplay.DisplayLayout.Override.CellAppearance = Appearance25
        Me.dgDisplay.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgDisplay.DisplayLayout.Override.CellPadding = 0
        Appearance26.BackColor = System.Drawing.SystemColors.Control
        Appearance26.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance26.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.BorderColor = System.Drawing.SystemColors.Window
        Me.dgDisplay.DisplayLayout.Override.GroupByRowAppearance = Appearance26
        Appearance27.ForeColor = System.Drawing.Color.Red
        Appearance27.TextHAlignAsString = "Left"
        Me.dgDisplay.DisplayLayout.Override.HeaderAppearance = Appearance27
        Me.dgDisplay.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgDisplay.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Appearance28.BorderColor = System.Drawing.Color.Silver
        Me.dgDisplay.DisplayLayout.Override.RowAppearance = Appearance28
        Me.dgDisplay.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.SeparateElement
        Me.dgDisplay.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance29.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgDisplay.DisplayLayout.Override.TemplateAddRowAppearance = Appearance29
        Me.dgDisplay.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgDisplay.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgDisplay.Location = New System.Drawing.Point(3, 112)
        Me.dgDisplay.Name = "dgDisplay"
        Me.dgDisplay.Size = New System.Drawing.Size(895, 626)
        Me.dgDisplay.TabIndex = 0
        Me.dgDisplay.Text = "UltraGrid1"
        '
        'uxbCommands
        '
        Me.uxbCommands.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        UltraExplorerBarItem3.Key = "Export"
        Appearance12.Image = Global.My.Resources.Resources.excel
        UltraExplorerBarItem3.Settings.AppearancesLarge.Appearance = Appearance12
        UltraExplorerBarItem3.Text = "Export"
        UltraExplorerBarItem3.ToolTipText = "Export this view to Excel"
        UltraExplorerBarGroup3.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem3})
        UltraExplorerBarGroup3.Key = "Report"
        UltraExplorerBarGroup3.Text = "Report"
        Me.uxbCommands.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup3})
        Me.uxbCommands.ImageSizeLarge = New System.Drawing.Size(50, 50)
        Me.uxbCommands.Location = New System.Drawing.Point(3, 3)
        Me.uxbCommands.Name = "uxbCommands"
        Me.uxbCommands.Size = New System.Drawing.Size(146, 741)
        Me.uxbCommands.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.Listbar
        Me.uxbCommands.TabIndex = 0
        '
        'sfdExport
        '
        Me.sfdExport.DefaultExt = "xls"
        Me.sfdExport.Filter = "Excel files|*.xls|All Files|*.*"
        '
        'frmReportPatientLocation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1065, 752)
        Me.Controls.Add(Me.scDisplay)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmReportPatientLocation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmReportPatientLocation"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.scDisplay.Panel1.ResumeLayout(False)
        Me.scDisplay.Panel2.ResumeLayout(False)
        Me.scDisplay.ResumeLayout(False)
        CType(Me.grpFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFilter.ResumeLayout(False)
        Me.grpFilter.PerformLayout()
        CType(Me.cmbDateTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDateFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxbCommands, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents scDisplay As System.Windows.Forms.SplitContainer
    Friend WithEvents grpFilter As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents chkFilterDate As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cmbSite As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lblDateTo As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblDateFrom As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnApplyFilter As Infragistics.Win.Misc.UltraButton
    Friend WithEvents dgDisplay As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents uxbCommands As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents xeExport As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents cmbDateFrom As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents cmbDateTo As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents chkFilterSite As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents sfdExport As System.Windows.Forms.SaveFileDialog
End Class
