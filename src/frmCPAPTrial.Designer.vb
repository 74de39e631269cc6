<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCPAPTrial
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1359 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1357 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1358 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance713 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance711 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance712 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance714 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance715 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance718 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance716 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance717 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1360 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1361 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1362 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1363 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4175 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4173 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4174 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4176 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4177 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4180 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4178 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4179 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1364 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7937 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7938 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7939 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance733 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance731 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance732 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance734 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance735 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance738 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance736 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance737 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7935 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7933 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7934 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7936 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.dg = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.txtMaskIssued = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cmbMachine = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.txtGeneralComment = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.btnSave = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.txtSymptoms = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMachineSerialNo = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.txtChinstrap = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cmbMachineID = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cmbHumidifierID = New Infragistics.Win.UltraWinGrid.UltraCombo
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.txtMaskIssued, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMachine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGeneralComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSymptoms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMachineSerialNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChinstrap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMachineID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbHumidifierID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dg
        '
        Me.dg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dg.DisplayLayout.Appearance = Appearance1
        Me.dg.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dg.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.dg.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dg.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance4
        Me.dg.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance6.BackColor2 = System.Drawing.SystemColors.Control
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance6.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dg.DisplayLayout.GroupByBox.PromptAppearance = Appearance6
        Me.dg.DisplayLayout.MaxColScrollRegions = 1
        Me.dg.DisplayLayout.MaxRowScrollRegions = 1
        Appearance74.BackColor = System.Drawing.SystemColors.Window
        Appearance74.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dg.DisplayLayout.Override.ActiveCellAppearance = Appearance74
        Appearance72.BackColor = System.Drawing.SystemColors.Highlight
        Appearance72.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dg.DisplayLayout.Override.ActiveRowAppearance = Appearance72
        Me.dg.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        Me.dg.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.dg.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.dg.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dg.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance3.BackColor = System.Drawing.SystemColors.Window
        Me.dg.DisplayLayout.Override.CardAreaAppearance = Appearance3
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Appearance5.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dg.DisplayLayout.Override.CellAppearance = Appearance5
        Me.dg.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dg.DisplayLayout.Override.CellPadding = 0
        Appearance24.BackColor = System.Drawing.SystemColors.Control
        Appearance24.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance24.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance24.BorderColor = System.Drawing.SystemColors.Window
        Me.dg.DisplayLayout.Override.GroupByRowAppearance = Appearance24
        Appearance1359.ForeColor = System.Drawing.Color.Red
        Appearance1359.TextHAlignAsString = "Left"
        Me.dg.DisplayLayout.Override.HeaderAppearance = Appearance1359
        Me.dg.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dg.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance1357.BackColor = System.Drawing.SystemColors.Window
        Appearance1357.BorderColor = System.Drawing.Color.Silver
        Me.dg.DisplayLayout.Override.RowAppearance = Appearance1357
        Me.dg.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.ColumnChooserButton
        Me.dg.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance1358.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dg.DisplayLayout.Override.TemplateAddRowAppearance = Appearance1358
        Me.dg.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dg.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dg.Location = New System.Drawing.Point(12, 132)
        Me.dg.Name = "dg"
        Me.dg.RowUpdateCancelAction = Infragistics.Win.UltraWinGrid.RowUpdateCancelAction.RetainDataAndActivation
        Me.dg.Size = New System.Drawing.Size(1162, 301)
        Me.dg.TabIndex = 1
        Me.dg.Text = "UltraGrid1"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox1.Controls.Add(Me.TableLayoutPanel1)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(12, 5)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(1162, 121)
        Me.UltraGroupBox1.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 112.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 112.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 84.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.txtMaskIssued, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbMachine, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel7, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtGeneralComment, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnSave, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel3, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtSymptoms, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel2, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtMachineSerialNo, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel4, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel6, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtChinstrap, 3, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 7)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1150, 108)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'txtMaskIssued
        '
        Me.txtMaskIssued.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMaskIssued.Location = New System.Drawing.Point(115, 84)
        Me.txtMaskIssued.Name = "txtMaskIssued"
        Me.txtMaskIssued.Size = New System.Drawing.Size(415, 21)
        Me.txtMaskIssued.TabIndex = 17
        '
        'cmbMachine
        '
        Me.cmbMachine.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance713.BackColor = System.Drawing.SystemColors.Window
        Appearance713.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbMachine.DisplayLayout.Appearance = Appearance713
        Me.cmbMachine.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbMachine.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance711.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance711.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance711.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance711.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbMachine.DisplayLayout.GroupByBox.Appearance = Appearance711
        Appearance712.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbMachine.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance712
        Me.cmbMachine.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance714.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance714.BackColor2 = System.Drawing.SystemColors.Control
        Appearance714.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance714.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbMachine.DisplayLayout.GroupByBox.PromptAppearance = Appearance714
        Me.cmbMachine.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbMachine.DisplayLayout.MaxRowScrollRegions = 1
        Appearance715.BackColor = System.Drawing.SystemColors.Window
        Appearance715.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbMachine.DisplayLayout.Override.ActiveCellAppearance = Appearance715
        Appearance718.BackColor = System.Drawing.SystemColors.Highlight
        Appearance718.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbMachine.DisplayLayout.Override.ActiveRowAppearance = Appearance718
        Me.cmbMachine.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbMachine.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance716.BackColor = System.Drawing.SystemColors.Window
        Me.cmbMachine.DisplayLayout.Override.CardAreaAppearance = Appearance716
        Appearance717.BorderColor = System.Drawing.Color.Silver
        Appearance717.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbMachine.DisplayLayout.Override.CellAppearance = Appearance717
        Me.cmbMachine.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbMachine.DisplayLayout.Override.CellPadding = 0
        Appearance1360.BackColor = System.Drawing.SystemColors.Control
        Appearance1360.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance1360.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance1360.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance1360.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbMachine.DisplayLayout.Override.GroupByRowAppearance = Appearance1360
        Appearance1361.TextHAlignAsString = "Left"
        Me.cmbMachine.DisplayLayout.Override.HeaderAppearance = Appearance1361
        Me.cmbMachine.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbMachine.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance1362.BackColor = System.Drawing.SystemColors.Window
        Appearance1362.BorderColor = System.Drawing.Color.Silver
        Me.cmbMachine.DisplayLayout.Override.RowAppearance = Appearance1362
        Me.cmbMachine.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance1363.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbMachine.DisplayLayout.Override.TemplateAddRowAppearance = Appearance1363
        Me.cmbMachine.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbMachine.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbMachine.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbMachine.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cmbMachine.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbMachine.Location = New System.Drawing.Point(115, 57)
        Me.cmbMachine.Name = "cmbMachine"
        Me.cmbMachine.Size = New System.Drawing.Size(415, 22)
        Me.cmbMachine.TabIndex = 8
        '
        'UltraLabel7
        '
        Me.UltraLabel7.Location = New System.Drawing.Point(3, 57)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(106, 20)
        Me.UltraLabel7.TabIndex = 4
        Me.UltraLabel7.Text = "Machine :"
        '
        'txtGeneralComment
        '
        Me.txtGeneralComment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtGeneralComment.Location = New System.Drawing.Point(648, 3)
        Me.txtGeneralComment.Multiline = True
        Me.txtGeneralComment.Name = "txtGeneralComment"
        Me.txtGeneralComment.Size = New System.Drawing.Size(415, 48)
        Me.txtGeneralComment.TabIndex = 3
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(1069, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 37)
        Me.btnSave.TabIndex = 16
        Me.btnSave.Text = "Save"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.Location = New System.Drawing.Point(3, 3)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(106, 48)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Symptoms :"
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel3.Location = New System.Drawing.Point(536, 3)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(106, 48)
        Me.UltraLabel3.TabIndex = 2
        Me.UltraLabel3.Text = "General Comment :"
        '
        'txtSymptoms
        '
        Me.txtSymptoms.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSymptoms.Location = New System.Drawing.Point(115, 3)
        Me.txtSymptoms.Multiline = True
        Me.txtSymptoms.Name = "txtSymptoms"
        Me.txtSymptoms.Size = New System.Drawing.Size(415, 48)
        Me.txtSymptoms.TabIndex = 1
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Location = New System.Drawing.Point(536, 57)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(106, 20)
        Me.UltraLabel2.TabIndex = 10
        Me.UltraLabel2.Text = "Serial No. :"
        '
        'txtMachineSerialNo
        '
        Me.txtMachineSerialNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMachineSerialNo.Location = New System.Drawing.Point(648, 57)
        Me.txtMachineSerialNo.Name = "txtMachineSerialNo"
        Me.txtMachineSerialNo.Size = New System.Drawing.Size(415, 21)
        Me.txtMachineSerialNo.TabIndex = 11
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Location = New System.Drawing.Point(3, 84)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(106, 20)
        Me.UltraLabel4.TabIndex = 12
        Me.UltraLabel4.Text = "Mask Issued :"
        '
        'UltraLabel6
        '
        Me.UltraLabel6.Location = New System.Drawing.Point(536, 84)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(106, 20)
        Me.UltraLabel6.TabIndex = 14
        Me.UltraLabel6.Text = "Chinstrap :"
        '
        'txtChinstrap
        '
        Me.txtChinstrap.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtChinstrap.Location = New System.Drawing.Point(648, 84)
        Me.txtChinstrap.Name = "txtChinstrap"
        Me.txtChinstrap.Size = New System.Drawing.Size(415, 21)
        Me.txtChinstrap.TabIndex = 15
        '
        'cmbMachineID
        '
        Me.cmbMachineID.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance4175.BackColor = System.Drawing.SystemColors.Window
        Appearance4175.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbMachineID.DisplayLayout.Appearance = Appearance4175
        Me.cmbMachineID.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbMachineID.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance4173.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance4173.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance4173.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4173.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbMachineID.DisplayLayout.GroupByBox.Appearance = Appearance4173
        Appearance4174.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbMachineID.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance4174
        Me.cmbMachineID.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4176.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4176.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4176.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4176.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbMachineID.DisplayLayout.GroupByBox.PromptAppearance = Appearance4176
        Me.cmbMachineID.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbMachineID.DisplayLayout.MaxRowScrollRegions = 1
        Appearance4177.BackColor = System.Drawing.SystemColors.Window
        Appearance4177.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbMachineID.DisplayLayout.Override.ActiveCellAppearance = Appearance4177
        Appearance4180.BackColor = System.Drawing.SystemColors.Highlight
        Appearance4180.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbMachineID.DisplayLayout.Override.ActiveRowAppearance = Appearance4180
        Me.cmbMachineID.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbMachineID.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance4178.BackColor = System.Drawing.SystemColors.Window
        Me.cmbMachineID.DisplayLayout.Override.CardAreaAppearance = Appearance4178
        Appearance4179.BorderColor = System.Drawing.Color.Silver
        Appearance4179.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbMachineID.DisplayLayout.Override.CellAppearance = Appearance4179
        Me.cmbMachineID.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbMachineID.DisplayLayout.Override.CellPadding = 0
        Appearance1364.BackColor = System.Drawing.SystemColors.Control
        Appearance1364.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance1364.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance1364.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance1364.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbMachineID.DisplayLayout.Override.GroupByRowAppearance = Appearance1364
        Appearance7937.TextHAlignAsString = "Left"
        Me.cmbMachineID.DisplayLayout.Override.HeaderAppearance = Appearance7937
        Me.cmbMachineID.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbMachineID.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance7938.BackColor = System.Drawing.SystemColors.Window
        Appearance7938.BorderColor = System.Drawing.Color.Silver
        Me.cmbMachineID.DisplayLayout.Override.RowAppearance = Appearance7938
        Me.cmbMachineID.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance7939.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbMachineID.DisplayLayout.Override.TemplateAddRowAppearance = Appearance7939
        Me.cmbMachineID.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbMachineID.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbMachineID.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbMachineID.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cmbMachineID.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cmbMachineID.Location = New System.Drawing.Point(889, 153)
        Me.cmbMachineID.Name = "cmbMachineID"
        Me.cmbMachineID.Size = New System.Drawing.Size(127, 22)
        Me.cmbMachineID.TabIndex = 9
        Me.cmbMachineID.Visible = False
        '
        'cmbHumidifierID
        '
        Me.cmbHumidifierID.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance733.BackColor = System.Drawing.SystemColors.Window
        Appearance733.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbHumidifierID.DisplayLayout.Appearance = Appearance733
        Me.cmbHumidifierID.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbHumidifierID.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance731.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance731.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance731.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance731.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbHumidifierID.DisplayLayout.GroupByBox.Appearance = Appearance731
        Appearance732.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbHumidifierID.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance732
        Me.cmbHumidifierID.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance734.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance734.BackColor2 = System.Drawing.SystemColors.Control
        Appearance734.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance734.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbHumidifierID.DisplayLayout.GroupByBox.PromptAppearance = Appearance734
        Me.cmbHumidifierID.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbHumidifierID.DisplayLayout.MaxRowScrollRegions = 1
        Appearance735.BackColor = System.Drawing.SystemColors.Window
        Appearance735.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbHumidifierID.DisplayLayout.Override.ActiveCellAppearance = Appearance735
        Appearance738.BackColor = System.Drawing.SystemColors.Highlight
        Appearance738.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbHumidifierID.DisplayLayout.Override.ActiveRowAppearance = Appearance738
        Me.cmbHumidifierID.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbHumidifierID.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance736.BackColor = System.Drawing.SystemColors.Window
        Me.cmbHumidifierID.DisplayLayout.Override.CardAreaAppearance = Appearance736
        Appearance737.BorderColor = System.Drawing.Color.Silver
        Appearance737.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbHumidifierID.DisplayLayout.Override.CellAppearance = Appearance737
        Me.cmbHumidifierID.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbHumidifierID.DisplayLayout.Override.CellPadding = 0
        Appearance7935.BackColor = System.Drawing.SystemColors.Control
        Appearance7935.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance7935.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance7935.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance7935.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbHumidifierID.DisplayLayout.Override.GroupByRowAppearance = Appearance7935
        Appearance7933.TextHAlignAsString = "Left"
        Me.cmbHumidifierID.DisplayLayout.Override.HeaderAppearance = Appearance7933
        Me.cmbHumidifierID.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbHumidifierID.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance7934.BackColor = System.Drawing.SystemColors.Window
        Appearance7934.BorderColor = System.Drawing.Color.Silver
        Me.cmbHumidifierID.DisplayLayout.Override.RowAppearance = Appearance7934
        Me.cmbHumidifierID.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance7936.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbHumidifierID.DisplayLayout.Override.TemplateAddRowAppearance = Appearance7936
        Me.cmbHumidifierID.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbHumidifierID.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbHumidifierID.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbHumidifierID.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cmbHumidifierID.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cmbHumidifierID.Location = New System.Drawing.Point(1022, 153)
        Me.cmbHumidifierID.Name = "cmbHumidifierID"
        Me.cmbHumidifierID.Size = New System.Drawing.Size(127, 22)
        Me.cmbHumidifierID.TabIndex = 10
        Me.cmbHumidifierID.Visible = False
        '
        'frmCPAPTrial
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1186, 445)
        Me.Controls.Add(Me.cmbHumidifierID)
        Me.Controls.Add(Me.cmbMachineID)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.dg)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCPAPTrial"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Therapy Info"
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.txtMaskIssued, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMachine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGeneralComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSymptoms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMachineSerialNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChinstrap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMachineID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbHumidifierID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dg As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnSave As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtMachineSerialNo As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSymptoms As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGeneralComment As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtChinstrap As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmbMachine As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cmbMachineID As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cmbHumidifierID As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents txtMaskIssued As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
