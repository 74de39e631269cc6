<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportEquipmentByBrand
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
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.scDisplay = New System.Windows.Forms.SplitContainer
        Me.dgDisplay = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.uxbCommands = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.xeExport = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.sfdExport = New System.Windows.Forms.SaveFileDialog
        Me.scDisplay.Panel1.SuspendLayout()
        Me.scDisplay.Panel2.SuspendLayout()
        Me.scDisplay.SuspendLayout()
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
        Me.scDisplay.Panel1.Controls.Add(Me.dgDisplay)
        '
        'scDisplay.Panel2
        '
        Me.scDisplay.Panel2.Controls.Add(Me.uxbCommands)
        Me.scDisplay.Size = New System.Drawing.Size(1065, 752)
        Me.scDisplay.SplitterDistance = 905
        Me.scDisplay.TabIndex = 0
        '
        'dgDisplay
        '
        Me.dgDisplay.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgDisplay.DisplayLayout.Appearance = Appearance1
        Me.dgDisplay.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgDisplay.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgDisplay.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.dgDisplay.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgDisplay.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.dgDisplay.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgDisplay.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.dgDisplay.DisplayLayout.MaxColScrollRegions = 1
        Me.dgDisplay.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgDisplay.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.SystemColors.Highlight
        Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgDisplay.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.dgDisplay.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.dgDisplay.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgDisplay.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgDisplay.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgDisplay.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.dgDisplay.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgDisplay.DisplayLayout.Override.CellAppearance = Appearance8
        Me.dgDisplay.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.dgDisplay.DisplayLayout.Override.CellPadding = 0
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.dgDisplay.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        Appearance10.ForeColor = System.Drawing.Color.Red
        Appearance10.TextHAlignAsString = "Left"
        Me.dgDisplay.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.dgDisplay.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgDisplay.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.dgDisplay.DisplayLayout.Override.RowAppearance = Appearance11
        Me.dgDisplay.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.SeparateElement
        Me.dgDisplay.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgDisplay.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
        Me.dgDisplay.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.dgDisplay.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgDisplay.Location = New System.Drawing.Point(3, 3)
        Me.dgDisplay.Name = "dgDisplay"
        Me.dgDisplay.Size = New System.Drawing.Size(895, 735)
        Me.dgDisplay.TabIndex = 0
        Me.dgDisplay.Text = "UltraGrid1"
        '
        'uxbCommands
        '
        Me.uxbCommands.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        UltraExplorerBarItem1.Key = "Export"
        Appearance50.Image = Global.My.Resources.Resources.excel
        UltraExplorerBarItem1.Settings.AppearancesLarge.Appearance = Appearance50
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
        'frmReportEquipmentByBrand
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1065, 752)
        Me.Controls.Add(Me.scDisplay)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmReportEquipmentByBrand"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmReportPatientLocation"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.scDisplay.Panel1.ResumeLayout(False)
        Me.scDisplay.Panel2.ResumeLayout(False)
        Me.scDisplay.ResumeLayout(False)
        CType(Me.dgDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxbCommands, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents scDisplay As System.Windows.Forms.SplitContainer
    Friend WithEvents dgDisplay As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents uxbCommands As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents xeExport As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents sfdExport As System.Windows.Forms.SaveFileDialog
End Class
