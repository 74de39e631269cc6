<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportStageLocation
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
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Date_Button27 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Date_Button28 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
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
        Me.cmbDateTo.DateButtons.Add(Date_Button27)
        Me.cmbDateTo.Location = New System.Drawing.Point(362, 30)
        Me.cmbDateTo.Name = "cmbDateTo"
        Me.cmbDateTo.NonAutoSizeHeight = 21
        Me.cmbDateTo.Size = New System.Drawing.Size(123, 21)
        Me.cmbDateTo.TabIndex = 4
        '
        'cmbDateFrom
        '
        Me.cmbDateFrom.BackColor = System.Drawing.SystemColors.Window
        Me.cmbDateFrom.DateButtons.Add(Date_Button28)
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
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Appearance19.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbSite.DisplayLayout.Appearance = Appearance19
        Me.cmbSite.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbSite.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance33.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance33.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance33.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbSite.DisplayLayout.GroupByBox.Appearance = Appearance33
        Appearance26.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbSite.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance26
        Me.cmbSite.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance27.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance27.BackColor2 = System.Drawing.SystemColors.Control
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance27.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbSite.DisplayLayout.GroupByBox.PromptAppearance = Appearance27
        Me.cmbSite.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbSite.DisplayLayout.MaxRowScrollRegions = 1
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Appearance31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbSite.DisplayLayout.Override.ActiveCellAppearance = Appearance31
        Appearance22.BackColor = System.Drawing.SystemColors.Highlight
        Appearance22.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbSite.DisplayLayout.Override.ActiveRowAppearance = Appearance22
        Me.cmbSite.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbSite.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSite.DisplayLayout.Override.CardAreaAppearance = Appearance21
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Appearance20.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbSite.DisplayLayout.Override.CellAppearance = Appearance20
        Me.cmbSite.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbSite.DisplayLayout.Override.CellPadding = 0
        Appearance24.BackColor = System.Drawing.SystemColors.Control
        Appearance24.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance24.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance24.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbSite.DisplayLayout.Override.GroupByRowAppearance = Appearance24
        Appearance25.TextHAlignAsString = "Left"
        Me.cmbSite.DisplayLayout.Override.HeaderAppearance = Appearance25
        Me.cmbSite.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbSite.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.cmbSite.DisplayLayout.Override.RowAppearance = Appearance23
        Me.cmbSite.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance29.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbSite.DisplayLayout.Override.TemplateAddRowAppearance = Appearance29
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
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgDisplay.DisplayLayout.Appearance = Appearance14
        Me.dgDisplay.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgDisplay.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgDisplay.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance15.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance15.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.BorderColor = System.Drawing.SystemColors.Window
        Me.dgDisplay.DisplayLayout.GroupByBox.Appearance = Appearance15
        Appearance17.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgDisplay.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance17
        Me.dgDisplay.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance16.BackColor2 = System.Drawing.SystemColors.Control
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgDisplay.DisplayLayout.GroupByBox.PromptAppearance = Appearance16
        Me.dgDisplay.DisplayLayout.MaxColScrollRegions = 1
        Me.dgDisplay.DisplayLayout.MaxRowScrollRegions = 1
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Appearance28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgDisplay.DisplayLayout.Override.ActiveCellAppearance = Appearance28
        Appearance13.BackColor = System.Drawing.SystemColors.Highlight
        Appearance13.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgDisplay.DisplayLayout.Override.ActiveRowAppearance = Appearance13
        Me.dgDisplay.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.dgDisplay.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgDisplay.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgDisplay.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgDisplay.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Me.dgDisplay.DisplayLayout.Override.CardAreaAppearance = Appearance18
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Appearance10.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgDisplay.DisplayLayout.Override.CellAppearance = Appearance10
        Me.dgDisplay.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgDisplay.DisplayLayout.Override.CellPadding = 0
        Appearance11.BackColor = System.Drawing.SystemColors.Control
        Appearance11.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance11.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance11.BorderColor = System.Drawing.SystemColors.Window
        Me.dgDisplay.DisplayLayout.Override.GroupByRowAppearance = Appearance11
        Appearance32.ForeColor = System.Drawing.Color.Red
        Appearance32.TextHAlignAsString = "Left"
        Me.dgDisplay.DisplayLayout.Override.HeaderAppearance = Appearance32
        Me.dgDisplay.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgDisplay.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Appearance30.BorderColor = System.Drawing.Color.Silver
        Me.dgDisplay.DisplayLayout.Override.RowAppearance = Appearance30
        Me.dgDisplay.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.SeparateElement
        Me.dgDisplay.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance9.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgDisplay.DisplayLayout.Override.TemplateAddRowAppearance = Appearance9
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
        UltraExplorerBarItem1.Key = "Export"
        Appearance12.Image = Global.My.Resources.Resources.excel
        UltraExplorerBarItem1.Settings.AppearancesLarge.Appearance = Appearance12
        UltraExplorerBarItem1.Text = "Export"
        UltraExplorerBarItem1.ToolTipText = "Export this view to Excel"
        UltraExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1})
        UltraExplorerBarGroup1.Key = "Report"
        UltraExplorerBarGroup1.Text = "Report"
        Me.uxbCommands.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1})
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
        'frmReportStageLocation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1065, 752)
        Me.Controls.Add(Me.scDisplay)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmReportStageLocation"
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
