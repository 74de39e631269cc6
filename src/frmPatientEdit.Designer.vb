<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPatientEdit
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
        Me.components = New System.ComponentModel.Container()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.btnSaveExit = New Infragistics.Win.Misc.UltraButton()
        Me.btnExit = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWeight = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbSleepStudyDate = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtESS = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtBerlinPos = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtAHI = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtBMI = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.btnESS = New Infragistics.Win.Misc.UltraButton()
        Me.btnAHI = New Infragistics.Win.Misc.UltraButton()
        Me.btnBerlinPos = New Infragistics.Win.Misc.UltraButton()
        Me.btnBMI = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbReferralDate = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.cmbSite = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbDOB = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.rbFemale = New System.Windows.Forms.RadioButton()
        Me.rbMale = New System.Windows.Forms.RadioButton()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtLastName = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtFirstName = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.btnTrial = New Infragistics.Win.Misc.UltraButton()
        Me.lblCurrentStageOutcome = New Infragistics.Win.Misc.UltraLabel()
        Me.btnRemove = New Infragistics.Win.Misc.UltraButton()
        Me.lblCurrentStage = New Infragistics.Win.Misc.UltraLabel()
        Me.btnUpdateStage = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.dgStage = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.chkActive = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblMessage = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.txtNotes = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.txtWeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSleepStudyDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtESS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBerlinPos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAHI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBMI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbReferralDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDOB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLastName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirstName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.dgStage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnSaveExit
        '
        Me.btnSaveExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveExit.Location = New System.Drawing.Point(515, 604)
        Me.btnSaveExit.Name = "btnSaveExit"
        Me.btnSaveExit.Size = New System.Drawing.Size(75, 40)
        Me.btnSaveExit.TabIndex = 5
        Me.btnSaveExit.Text = "Save"
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Location = New System.Drawing.Point(596, 604)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 40)
        Me.btnExit.TabIndex = 6
        Me.btnExit.Text = "Exit"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel14)
        Me.UltraGroupBox1.Controls.Add(Me.txtWeight)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel13)
        Me.UltraGroupBox1.Controls.Add(Me.cmbSleepStudyDate)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel12)
        Me.UltraGroupBox1.Controls.Add(Me.txtESS)
        Me.UltraGroupBox1.Controls.Add(Me.txtBerlinPos)
        Me.UltraGroupBox1.Controls.Add(Me.txtAHI)
        Me.UltraGroupBox1.Controls.Add(Me.txtBMI)
        Me.UltraGroupBox1.Controls.Add(Me.btnESS)
        Me.UltraGroupBox1.Controls.Add(Me.btnAHI)
        Me.UltraGroupBox1.Controls.Add(Me.btnBerlinPos)
        Me.UltraGroupBox1.Controls.Add(Me.btnBMI)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel11)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel10)
        Me.UltraGroupBox1.Controls.Add(Me.cmbReferralDate)
        Me.UltraGroupBox1.Controls.Add(Me.cmbSite)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel9)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel8)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel7)
        Me.UltraGroupBox1.Controls.Add(Me.cmbDOB)
        Me.UltraGroupBox1.Controls.Add(Me.rbFemale)
        Me.UltraGroupBox1.Controls.Add(Me.rbMale)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox1.Controls.Add(Me.txtLastName)
        Me.UltraGroupBox1.Controls.Add(Me.txtFirstName)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(659, 201)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.Text = "General Information"
        '
        'UltraLabel14
        '
        Me.UltraLabel14.Location = New System.Drawing.Point(282, 87)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(23, 17)
        Me.UltraLabel14.TabIndex = 11
        Me.UltraLabel14.Text = "Kg"
        '
        'txtWeight
        '
        Me.txtWeight.FormatString = ""
        Me.txtWeight.Location = New System.Drawing.Point(128, 83)
        Me.txtWeight.Name = "txtWeight"
        Me.txtWeight.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtWeight.PromptChar = Global.Microsoft.VisualBasic.ChrW(160)
        Me.txtWeight.Size = New System.Drawing.Size(148, 21)
        Me.txtWeight.TabIndex = 10
        '
        'UltraLabel13
        '
        Me.UltraLabel13.Location = New System.Drawing.Point(17, 87)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(63, 23)
        Me.UltraLabel13.TabIndex = 9
        Me.UltraLabel13.Text = "Weight :"
        '
        'cmbSleepStudyDate
        '
        Me.cmbSleepStudyDate.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSleepStudyDate.DateButtons.Add(DateButton1)
        Me.cmbSleepStudyDate.Location = New System.Drawing.Point(491, 110)
        Me.cmbSleepStudyDate.Name = "cmbSleepStudyDate"
        Me.cmbSleepStudyDate.NonAutoSizeHeight = 21
        Me.cmbSleepStudyDate.Size = New System.Drawing.Size(152, 21)
        Me.cmbSleepStudyDate.TabIndex = 17
        Me.cmbSleepStudyDate.Value = "1/1/1990 12:00:00 AM"
        '
        'UltraLabel12
        '
        Me.UltraLabel12.Location = New System.Drawing.Point(386, 113)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(100, 23)
        Me.UltraLabel12.TabIndex = 16
        Me.UltraLabel12.Text = "Sleep Study Date :"
        '
        'txtESS
        '
        Me.txtESS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtESS.FormatString = ""
        Me.txtESS.Location = New System.Drawing.Point(491, 168)
        Me.txtESS.Name = "txtESS"
        Me.txtESS.PromptChar = Global.Microsoft.VisualBasic.ChrW(160)
        Me.txtESS.Size = New System.Drawing.Size(152, 21)
        Me.txtESS.TabIndex = 25
        '
        'txtBerlinPos
        '
        Me.txtBerlinPos.FormatString = ""
        Me.txtBerlinPos.Location = New System.Drawing.Point(128, 168)
        Me.txtBerlinPos.Name = "txtBerlinPos"
        Me.txtBerlinPos.PromptChar = Global.Microsoft.VisualBasic.ChrW(160)
        Me.txtBerlinPos.Size = New System.Drawing.Size(148, 21)
        Me.txtBerlinPos.TabIndex = 23
        '
        'txtAHI
        '
        Me.txtAHI.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAHI.FormatString = ""
        Me.txtAHI.Location = New System.Drawing.Point(491, 139)
        Me.txtAHI.Name = "txtAHI"
        Me.txtAHI.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtAHI.PromptChar = Global.Microsoft.VisualBasic.ChrW(160)
        Me.txtAHI.Size = New System.Drawing.Size(152, 21)
        Me.txtAHI.TabIndex = 21
        '
        'txtBMI
        '
        Me.txtBMI.FormatString = ""
        Me.txtBMI.Location = New System.Drawing.Point(128, 139)
        Me.txtBMI.Name = "txtBMI"
        Me.txtBMI.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtBMI.PromptChar = Global.Microsoft.VisualBasic.ChrW(160)
        Me.txtBMI.Size = New System.Drawing.Size(148, 21)
        Me.txtBMI.TabIndex = 19
        '
        'btnESS
        '
        Me.btnESS.Location = New System.Drawing.Point(337, 167)
        Me.btnESS.Name = "btnESS"
        Me.btnESS.Size = New System.Drawing.Size(32, 23)
        Me.btnESS.TabIndex = 29
        Me.btnESS.Text = "..."
        Me.ToolTip1.SetToolTip(Me.btnESS, "View History")
        Me.btnESS.Visible = False
        '
        'btnAHI
        '
        Me.btnAHI.Location = New System.Drawing.Point(337, 138)
        Me.btnAHI.Name = "btnAHI"
        Me.btnAHI.Size = New System.Drawing.Size(32, 23)
        Me.btnAHI.TabIndex = 27
        Me.btnAHI.Text = "..."
        Me.ToolTip1.SetToolTip(Me.btnAHI, "View History")
        Me.btnAHI.Visible = False
        '
        'btnBerlinPos
        '
        Me.btnBerlinPos.Location = New System.Drawing.Point(288, 167)
        Me.btnBerlinPos.Name = "btnBerlinPos"
        Me.btnBerlinPos.Size = New System.Drawing.Size(32, 23)
        Me.btnBerlinPos.TabIndex = 28
        Me.btnBerlinPos.Text = "..."
        Me.ToolTip1.SetToolTip(Me.btnBerlinPos, "View History")
        Me.btnBerlinPos.Visible = False
        '
        'btnBMI
        '
        Me.btnBMI.Location = New System.Drawing.Point(288, 138)
        Me.btnBMI.Name = "btnBMI"
        Me.btnBMI.Size = New System.Drawing.Size(32, 23)
        Me.btnBMI.TabIndex = 26
        Me.btnBMI.Text = "..."
        Me.ToolTip1.SetToolTip(Me.btnBMI, "View History")
        Me.btnBMI.Visible = False
        '
        'UltraLabel6
        '
        Me.UltraLabel6.Location = New System.Drawing.Point(17, 143)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(63, 23)
        Me.UltraLabel6.TabIndex = 18
        Me.UltraLabel6.Text = "BMI :"
        '
        'UltraLabel11
        '
        Me.UltraLabel11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraLabel11.Location = New System.Drawing.Point(386, 143)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(52, 23)
        Me.UltraLabel11.TabIndex = 20
        Me.UltraLabel11.Text = "AHI :"
        '
        'UltraLabel10
        '
        Me.UltraLabel10.Location = New System.Drawing.Point(17, 172)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(73, 23)
        Me.UltraLabel10.TabIndex = 22
        Me.UltraLabel10.Text = "Berlin Pos :"
        '
        'cmbReferralDate
        '
        Me.cmbReferralDate.BackColor = System.Drawing.SystemColors.Window
        Me.cmbReferralDate.DateButtons.Add(DateButton2)
        Me.cmbReferralDate.Location = New System.Drawing.Point(128, 110)
        Me.cmbReferralDate.Name = "cmbReferralDate"
        Me.cmbReferralDate.NonAutoSizeHeight = 21
        Me.cmbReferralDate.Size = New System.Drawing.Size(148, 21)
        Me.cmbReferralDate.TabIndex = 15
        '
        'cmbSite
        '
        Me.cmbSite.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbSite.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbSite.DisplayLayout.Appearance = Appearance11
        Me.cmbSite.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbSite.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance7.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance7.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbSite.DisplayLayout.GroupByBox.Appearance = Appearance7
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbSite.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance5
        Me.cmbSite.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance9.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance9.BackColor2 = System.Drawing.SystemColors.Control
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbSite.DisplayLayout.GroupByBox.PromptAppearance = Appearance9
        Me.cmbSite.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbSite.DisplayLayout.MaxRowScrollRegions = 1
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbSite.DisplayLayout.Override.ActiveCellAppearance = Appearance4
        Appearance27.BackColor = System.Drawing.SystemColors.Highlight
        Appearance27.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbSite.DisplayLayout.Override.ActiveRowAppearance = Appearance27
        Me.cmbSite.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbSite.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSite.DisplayLayout.Override.CardAreaAppearance = Appearance26
        Appearance25.BorderColor = System.Drawing.Color.Silver
        Appearance25.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbSite.DisplayLayout.Override.CellAppearance = Appearance25
        Me.cmbSite.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbSite.DisplayLayout.Override.CellPadding = 0
        Appearance28.BackColor = System.Drawing.SystemColors.Control
        Appearance28.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance28.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance28.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbSite.DisplayLayout.Override.GroupByRowAppearance = Appearance28
        Appearance2.TextHAlignAsString = "Left"
        Me.cmbSite.DisplayLayout.Override.HeaderAppearance = Appearance2
        Me.cmbSite.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbSite.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.cmbSite.DisplayLayout.Override.RowAppearance = Appearance1
        Me.cmbSite.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance29.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbSite.DisplayLayout.Override.TemplateAddRowAppearance = Appearance29
        Me.cmbSite.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbSite.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbSite.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbSite.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbSite.Location = New System.Drawing.Point(491, 82)
        Me.cmbSite.Name = "cmbSite"
        Me.cmbSite.Size = New System.Drawing.Size(152, 22)
        Me.cmbSite.TabIndex = 13
        '
        'UltraLabel9
        '
        Me.UltraLabel9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel9.Appearance = Appearance8
        Me.UltraLabel9.Location = New System.Drawing.Point(386, 87)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(52, 23)
        Me.UltraLabel9.TabIndex = 12
        Me.UltraLabel9.Text = "Site :"
        '
        'UltraLabel8
        '
        Me.UltraLabel8.Location = New System.Drawing.Point(17, 113)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(100, 23)
        Me.UltraLabel8.TabIndex = 14
        Me.UltraLabel8.Text = "Referral Date :"
        '
        'UltraLabel7
        '
        Me.UltraLabel7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraLabel7.Location = New System.Drawing.Point(386, 172)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(52, 23)
        Me.UltraLabel7.TabIndex = 24
        Me.UltraLabel7.Text = "ESS :"
        '
        'cmbDOB
        '
        Me.cmbDOB.Location = New System.Drawing.Point(128, 55)
        Me.cmbDOB.Name = "cmbDOB"
        Me.cmbDOB.Size = New System.Drawing.Size(148, 21)
        Me.cmbDOB.TabIndex = 5
        Me.cmbDOB.Value = Nothing
        '
        'rbFemale
        '
        Me.rbFemale.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbFemale.AutoSize = True
        Me.rbFemale.Location = New System.Drawing.Point(545, 57)
        Me.rbFemale.Name = "rbFemale"
        Me.rbFemale.Size = New System.Drawing.Size(59, 17)
        Me.rbFemale.TabIndex = 8
        Me.rbFemale.TabStop = True
        Me.rbFemale.Text = "Female"
        Me.rbFemale.UseVisualStyleBackColor = True
        '
        'rbMale
        '
        Me.rbMale.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbMale.AutoSize = True
        Me.rbMale.Location = New System.Drawing.Point(491, 57)
        Me.rbMale.Name = "rbMale"
        Me.rbMale.Size = New System.Drawing.Size(48, 17)
        Me.rbMale.TabIndex = 7
        Me.rbMale.TabStop = True
        Me.rbMale.Text = "Male"
        Me.rbMale.UseVisualStyleBackColor = True
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraLabel4.Location = New System.Drawing.Point(386, 59)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(63, 23)
        Me.UltraLabel4.TabIndex = 6
        Me.UltraLabel4.Text = "Gender :"
        '
        'UltraLabel3
        '
        Appearance6.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel3.Appearance = Appearance6
        Me.UltraLabel3.Location = New System.Drawing.Point(17, 59)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(96, 23)
        Me.UltraLabel3.TabIndex = 4
        Me.UltraLabel3.Text = "Date of Birth :"
        '
        'txtLastName
        '
        Me.txtLastName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLastName.Location = New System.Drawing.Point(491, 25)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(152, 21)
        Me.txtLastName.TabIndex = 3
        '
        'txtFirstName
        '
        Me.txtFirstName.Location = New System.Drawing.Point(128, 25)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(148, 21)
        Me.txtFirstName.TabIndex = 1
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel2.Appearance = Appearance13
        Me.UltraLabel2.Location = New System.Drawing.Point(386, 29)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(76, 23)
        Me.UltraLabel2.TabIndex = 2
        Me.UltraLabel2.Text = "Last Name :"
        '
        'UltraLabel1
        '
        Appearance12.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel1.Appearance = Appearance12
        Me.UltraLabel1.Location = New System.Drawing.Point(17, 29)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(100, 23)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "First Name :"
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox2.Controls.Add(Me.btnTrial)
        Me.UltraGroupBox2.Controls.Add(Me.lblCurrentStageOutcome)
        Me.UltraGroupBox2.Controls.Add(Me.btnRemove)
        Me.UltraGroupBox2.Controls.Add(Me.lblCurrentStage)
        Me.UltraGroupBox2.Controls.Add(Me.btnUpdateStage)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupBox2.Controls.Add(Me.dgStage)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(12, 219)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(659, 231)
        Me.UltraGroupBox2.TabIndex = 1
        Me.UltraGroupBox2.Text = "Stages"
        '
        'btnTrial
        '
        Me.btnTrial.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTrial.Enabled = False
        Me.btnTrial.Location = New System.Drawing.Point(559, 21)
        Me.btnTrial.Name = "btnTrial"
        Me.btnTrial.Size = New System.Drawing.Size(84, 28)
        Me.btnTrial.TabIndex = 5
        Me.btnTrial.Text = "Therapy Info"
        '
        'lblCurrentStageOutcome
        '
        Me.lblCurrentStageOutcome.Location = New System.Drawing.Point(331, 28)
        Me.lblCurrentStageOutcome.Name = "lblCurrentStageOutcome"
        Me.lblCurrentStageOutcome.Size = New System.Drawing.Size(67, 23)
        Me.lblCurrentStageOutcome.TabIndex = 2
        Me.lblCurrentStageOutcome.Visible = False
        '
        'btnRemove
        '
        Me.btnRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemove.Enabled = False
        Me.btnRemove.Location = New System.Drawing.Point(489, 21)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(64, 28)
        Me.btnRemove.TabIndex = 4
        Me.btnRemove.Text = "Remove"
        '
        'lblCurrentStage
        '
        Me.lblCurrentStage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.TextHAlignAsString = "Left"
        Me.lblCurrentStage.Appearance = Appearance10
        Me.lblCurrentStage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentStage.Location = New System.Drawing.Point(103, 28)
        Me.lblCurrentStage.Name = "lblCurrentStage"
        Me.lblCurrentStage.Size = New System.Drawing.Size(282, 23)
        Me.lblCurrentStage.TabIndex = 1
        '
        'btnUpdateStage
        '
        Me.btnUpdateStage.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUpdateStage.Enabled = False
        Me.btnUpdateStage.Location = New System.Drawing.Point(426, 21)
        Me.btnUpdateStage.Name = "btnUpdateStage"
        Me.btnUpdateStage.Size = New System.Drawing.Size(60, 28)
        Me.btnUpdateStage.TabIndex = 3
        Me.btnUpdateStage.Text = "Update"
        '
        'UltraLabel5
        '
        Me.UltraLabel5.Location = New System.Drawing.Point(17, 28)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(89, 23)
        Me.UltraLabel5.TabIndex = 0
        Me.UltraLabel5.Text = "Current Stage :"
        '
        'dgStage
        '
        Me.dgStage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.BackColor = System.Drawing.SystemColors.Window
        Appearance3.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgStage.DisplayLayout.Appearance = Appearance3
        Me.dgStage.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgStage.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgStage.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance15.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance15.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.BorderColor = System.Drawing.SystemColors.Window
        Me.dgStage.DisplayLayout.GroupByBox.Appearance = Appearance15
        Appearance14.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgStage.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance14
        Me.dgStage.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance16.BackColor2 = System.Drawing.SystemColors.Control
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgStage.DisplayLayout.GroupByBox.PromptAppearance = Appearance16
        Me.dgStage.DisplayLayout.MaxColScrollRegions = 1
        Me.dgStage.DisplayLayout.MaxRowScrollRegions = 1
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgStage.DisplayLayout.Override.ActiveCellAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.SystemColors.Highlight
        Appearance18.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgStage.DisplayLayout.Override.ActiveRowAppearance = Appearance18
        Me.dgStage.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.dgStage.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgStage.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgStage.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgStage.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Me.dgStage.DisplayLayout.Override.CardAreaAppearance = Appearance19
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Appearance20.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgStage.DisplayLayout.Override.CellAppearance = Appearance20
        Me.dgStage.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgStage.DisplayLayout.Override.CellPadding = 0
        Appearance21.BackColor = System.Drawing.SystemColors.Control
        Appearance21.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance21.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance21.BorderColor = System.Drawing.SystemColors.Window
        Me.dgStage.DisplayLayout.Override.GroupByRowAppearance = Appearance21
        Appearance22.ForeColor = System.Drawing.Color.Red
        Appearance22.TextHAlignAsString = "Left"
        Me.dgStage.DisplayLayout.Override.HeaderAppearance = Appearance22
        Me.dgStage.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgStage.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.dgStage.DisplayLayout.Override.RowAppearance = Appearance23
        Me.dgStage.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.SeparateElement
        Me.dgStage.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgStage.DisplayLayout.Override.TemplateAddRowAppearance = Appearance24
        Me.dgStage.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgStage.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgStage.Location = New System.Drawing.Point(17, 57)
        Me.dgStage.Name = "dgStage"
        Me.dgStage.Size = New System.Drawing.Size(626, 155)
        Me.dgStage.TabIndex = 6
        Me.dgStage.Text = "UltraGrid1"
        '
        'chkActive
        '
        Me.chkActive.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkActive.Checked = True
        Me.chkActive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkActive.Location = New System.Drawing.Point(29, 574)
        Me.chkActive.Name = "chkActive"
        Me.chkActive.Size = New System.Drawing.Size(120, 20)
        Me.chkActive.TabIndex = 3
        Me.chkActive.Text = "Patient is Active"
        '
        'lblMessage
        '
        Me.lblMessage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance30.FontData.SizeInPoints = 10.0!
        Appearance30.ForeColor = System.Drawing.Color.Red
        Appearance30.TextHAlignAsString = "Right"
        Me.lblMessage.Appearance = Appearance30
        Me.lblMessage.Location = New System.Drawing.Point(433, 575)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(238, 23)
        Me.lblMessage.TabIndex = 4
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox4.Controls.Add(Me.txtNotes)
        Me.UltraGroupBox4.Location = New System.Drawing.Point(12, 456)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(659, 112)
        Me.UltraGroupBox4.TabIndex = 2
        Me.UltraGroupBox4.Text = "Notes"
        '
        'txtNotes
        '
        Me.txtNotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotes.Location = New System.Drawing.Point(17, 25)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(626, 71)
        Me.txtNotes.TabIndex = 0
        '
        'frmPatientEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(683, 656)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.UltraGroupBox4)
        Me.Controls.Add(Me.UltraGroupBox2)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.chkActive)
        Me.Controls.Add(Me.btnSaveExit)
        Me.Controls.Add(Me.btnExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPatientEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " "
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.txtWeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleepStudyDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtESS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBerlinPos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAHI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBMI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbReferralDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDOB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLastName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirstName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.dgStage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnSaveExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtLastName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtFirstName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents rbFemale As System.Windows.Forms.RadioButton
    Friend WithEvents rbMale As System.Windows.Forms.RadioButton
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents dgStage As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnUpdateStage As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chkActive As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblCurrentStage As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmbDOB As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblMessage As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtNotes As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents btnRemove As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents lblCurrentStageOutcome As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtESS As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtBerlinPos As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtAHI As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtBMI As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents btnESS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnAHI As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnBerlinPos As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnBMI As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmbReferralDate As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents cmbSite As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnTrial As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmbSleepStudyDate As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWeight As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel14 As Infragistics.Win.Misc.UltraLabel
End Class
