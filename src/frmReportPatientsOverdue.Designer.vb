<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportPatientsOverdue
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
        Dim dbcSinglePick As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim dbcSinglePick1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim uebi_Export As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Me.cmbDateTo.DateButtons.Add(dbcSinglePick)
        Me.cmbDateTo.Location = New System.Drawing.Point(362, 30)
        Me.cmbDateTo.Name = "cmbDateTo"
        Me.cmbDateTo.NonAutoSizeHeight = 21
        Me.cmbDateTo.Size = New System.Drawing.Size(123, 21)
        Me.cmbDateTo.TabIndex = 4
        '
        'cmbDateFrom
        '
        Me.cmbDateFrom.BackColor = System.Drawing.SystemColors.Window
        Me.cmbDateFrom.DateButtons.Add(dbcSinglePick1)
        Me.cmbDateFrom.Location = New System.Drawing.Point(127, 30)
        Me.cmbDateFrom.Name = "cmbDateFrom"
        Me.cmbDateFrom.NonAutoSizeHeight = 21
        Me.cmbDateFrom.Size = New System.Drawing.Size(123, 21)
        Me.cmbDateFrom.TabIndex = 2
        '
        'chkFilterDate
        '
        Me.chkFilterDate.Location = New System.Drawing.Point(7, 30)
        Me.chkFilterDate.Name = "chkFilterDate"
        Me.chkFilterDate.Size = New System.Drawing.Size(63, 20)
        Me.chkFilterDate.TabIndex = 0
        Me.chkFilterDate.Text = "Date :"
        '
        'cmbSite
        '
        Me.cmbSite.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbSite.DisplayLayout.Appearance = Appearance1
        Me.cmbSite.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbSite.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Appearance8.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance8.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbSite.DisplayLayout.GroupByBox.Appearance = Appearance8
        Appearance9.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbSite.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance9
        Me.cmbSite.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance10.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance10.BackColor2 = System.Drawing.SystemColors.Control
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance10.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbSite.DisplayLayout.GroupByBox.PromptAppearance = Appearance10
        Me.cmbSite.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbSite.DisplayLayout.MaxRowScrollRegions = 1
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbSite.DisplayLayout.Override.ActiveCellAppearance = Appearance2
        Appearance7.BackColor = System.Drawing.SystemColors.Highlight
        Appearance7.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbSite.DisplayLayout.Override.ActiveRowAppearance = Appearance7
        Me.cmbSite.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbSite.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSite.DisplayLayout.Override.CardAreaAppearance = Appearance11
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Appearance6.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbSite.DisplayLayout.Override.CellAppearance = Appearance6
        Me.cmbSite.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbSite.DisplayLayout.Override.CellPadding = 0
        Appearance3.BackColor = System.Drawing.SystemColors.Control
        Appearance3.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance3.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance3.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbSite.DisplayLayout.Override.GroupByRowAppearance = Appearance3
        Appearance5.TextHAlignAsString = "Left"
        Me.cmbSite.DisplayLayout.Override.HeaderAppearance = Appearance5
        Me.cmbSite.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbSite.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Me.cmbSite.DisplayLayout.Override.RowAppearance = Appearance4
        Me.cmbSite.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbSite.DisplayLayout.Override.TemplateAddRowAppearance = Appearance24
        Me.cmbSite.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbSite.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbSite.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbSite.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Default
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
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Appearance12.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgDisplay.DisplayLayout.Appearance = Appearance12
        Me.dgDisplay.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgDisplay.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgDisplay.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Appearance13.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance13.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.BorderColor = System.Drawing.SystemColors.Window
        Me.dgDisplay.DisplayLayout.GroupByBox.Appearance = Appearance13
        Appearance14.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgDisplay.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance14
        Me.dgDisplay.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance15.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance15.BackColor2 = System.Drawing.SystemColors.Control
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgDisplay.DisplayLayout.GroupByBox.PromptAppearance = Appearance15
        Me.dgDisplay.DisplayLayout.MaxColScrollRegions = 1
        Me.dgDisplay.DisplayLayout.MaxRowScrollRegions = 1
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Appearance16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgDisplay.DisplayLayout.Override.ActiveCellAppearance = Appearance16
        Appearance19.BackColor = System.Drawing.SystemColors.Highlight
        Appearance19.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgDisplay.DisplayLayout.Override.ActiveRowAppearance = Appearance19
        Me.dgDisplay.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.dgDisplay.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.dgDisplay.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.dgDisplay.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgDisplay.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Me.dgDisplay.DisplayLayout.Override.CardAreaAppearance = Appearance17
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Appearance18.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgDisplay.DisplayLayout.Override.CellAppearance = Appearance18
        Me.dgDisplay.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgDisplay.DisplayLayout.Override.CellPadding = 0
        Appearance20.BackColor = System.Drawing.SystemColors.Control
        Appearance20.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance20.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance20.BorderColor = System.Drawing.SystemColors.Window
        Me.dgDisplay.DisplayLayout.Override.GroupByRowAppearance = Appearance20
        Appearance21.ForeColor = System.Drawing.Color.Red
        Appearance21.TextHAlignAsString = "Left"
        Me.dgDisplay.DisplayLayout.Override.HeaderAppearance = Appearance21
        Me.dgDisplay.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgDisplay.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Me.dgDisplay.DisplayLayout.Override.RowAppearance = Appearance22
        Me.dgDisplay.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.SeparateElement
        Me.dgDisplay.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True
        Appearance23.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgDisplay.DisplayLayout.Override.TemplateAddRowAppearance = Appearance23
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
        uebi_Export.Key = "Export"
        Appearance25.Image = Global.My.Resources.Resources.excel
        uebi_Export.Settings.AppearancesLarge.Appearance = Appearance25
        uebi_Export.Text = "Export"
        uebi_Export.ToolTipText = "Export this view to Excel"
        UltraExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {uebi_Export})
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
        'frmReportPatientsOverdue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1065, 752)
        Me.Controls.Add(Me.scDisplay)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmReportPatientsOverdue"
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
