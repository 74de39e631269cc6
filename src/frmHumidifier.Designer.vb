<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHumidifier
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lblHumidifier = New Infragistics.Win.Misc.UltraLabel
        Me.txtHumidifier = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.btnSaveExit = New Infragistics.Win.Misc.UltraButton
        Me.btnExit = New Infragistics.Win.Misc.UltraButton
        Me.chkActive = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lblMessage = New Infragistics.Win.Misc.UltraLabel
        CType(Me.txtHumidifier, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblHumidifier
        '
        Me.lblHumidifier.Location = New System.Drawing.Point(23, 25)
        Me.lblHumidifier.Name = "lblHumidifier"
        Me.lblHumidifier.Size = New System.Drawing.Size(61, 23)
        Me.lblHumidifier.TabIndex = 0
        Me.lblHumidifier.Text = "Machine :"
        '
        'txtHumidifier
        '
        Me.txtHumidifier.Location = New System.Drawing.Point(90, 21)
        Me.txtHumidifier.Name = "txtHumidifier"
        Me.txtHumidifier.Size = New System.Drawing.Size(292, 21)
        Me.txtHumidifier.TabIndex = 1
        '
        'btnSaveExit
        '
        Me.btnSaveExit.Location = New System.Drawing.Point(226, 96)
        Me.btnSaveExit.Name = "btnSaveExit"
        Me.btnSaveExit.Size = New System.Drawing.Size(75, 40)
        Me.btnSaveExit.TabIndex = 4
        Me.btnSaveExit.Text = "Save/Exit"
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(307, 96)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 40)
        Me.btnExit.TabIndex = 5
        Me.btnExit.Text = "Exit"
        '
        'chkActive
        '
        Me.chkActive.Checked = True
        Me.chkActive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkActive.Location = New System.Drawing.Point(90, 48)
        Me.chkActive.Name = "chkActive"
        Me.chkActive.Size = New System.Drawing.Size(111, 20)
        Me.chkActive.TabIndex = 2
        Me.chkActive.Text = "Is Active"
        '
        'lblMessage
        '
        Appearance15.FontData.SizeInPoints = 10.0!
        Appearance15.ForeColor = System.Drawing.Color.Red
        Appearance15.TextHAlignAsString = "Right"
        Me.lblMessage.Appearance = Appearance15
        Me.lblMessage.Location = New System.Drawing.Point(180, 67)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(202, 23)
        Me.lblMessage.TabIndex = 3
        '
        'frmHumidifier
        '
        Me.AcceptButton = Me.btnSaveExit
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(395, 148)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.chkActive)
        Me.Controls.Add(Me.btnSaveExit)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.txtHumidifier)
        Me.Controls.Add(Me.lblHumidifier)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHumidifier"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Machine"
        CType(Me.txtHumidifier, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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

#End Region ' End of Windows Form Designer generated code
#End Region ' End of Windows Form Designer generated code
    Friend WithEvents lblHumidifier As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtHumidifier As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents btnSaveExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chkActive As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblMessage As Infragistics.Win.Misc.UltraLabel
End Class
