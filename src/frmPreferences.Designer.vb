<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPreferences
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
        Me.grpDownloadlocation = New System.Windows.Forms.GroupBox
        Me.chkAccelerate = New System.Windows.Forms.CheckBox
        Me.tabMain = New System.Windows.Forms.TabControl
        Me.pgeGeneral = New System.Windows.Forms.TabPage
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.grpDownloadlocation.SuspendLayout()
        Me.tabMain.SuspendLayout()
        Me.pgeGeneral.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpDownloadlocation
        '
        Me.grpDownloadlocation.Controls.Add(Me.chkAccelerate)
        Me.grpDownloadlocation.Location = New System.Drawing.Point(6, 6)
        Me.grpDownloadlocation.Name = "grpDownloadlocation"
        Me.grpDownloadlocation.Size = New System.Drawing.Size(455, 103)
        Me.grpDownloadlocation.TabIndex = 1
        Me.grpDownloadlocation.TabStop = False
        Me.grpDownloadlocation.Text = "Download"
        '
        'chkAccelerate
        '
        Me.chkAccelerate.AutoSize = True
        Me.chkAccelerate.Checked = True
        Me.chkAccelerate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAccelerate.Location = New System.Drawing.Point(6, 19)
        Me.chkAccelerate.Name = "chkAccelerate"
        Me.chkAccelerate.Size = New System.Drawing.Size(117, 17)
        Me.chkAccelerate.TabIndex = 0
        Me.chkAccelerate.Text = "Accelerated Speed"
        Me.chkAccelerate.UseVisualStyleBackColor = True
        '
        'tabMain
        '
        Me.tabMain.Controls.Add(Me.pgeGeneral)
        Me.tabMain.Location = New System.Drawing.Point(12, 12)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(475, 187)
        Me.tabMain.TabIndex = 2
        '
        'pgeGeneral
        '
        Me.pgeGeneral.Controls.Add(Me.btnCancel)
        Me.pgeGeneral.Controls.Add(Me.btnOK)
        Me.pgeGeneral.Controls.Add(Me.grpDownloadlocation)
        Me.pgeGeneral.Location = New System.Drawing.Point(4, 22)
        Me.pgeGeneral.Name = "pgeGeneral"
        Me.pgeGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.pgeGeneral.Size = New System.Drawing.Size(467, 161)
        Me.pgeGeneral.TabIndex = 0
        Me.pgeGeneral.Text = "General"
        Me.pgeGeneral.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(239, 115)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(158, 115)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'frmPreferences
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(499, 211)
        Me.Controls.Add(Me.tabMain)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPreferences"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Preferences"
        Me.grpDownloadlocation.ResumeLayout(False)
        Me.grpDownloadlocation.PerformLayout()
        Me.tabMain.ResumeLayout(False)
        Me.pgeGeneral.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpDownloadlocation As System.Windows.Forms.GroupBox
    Friend WithEvents tabMain As System.Windows.Forms.TabControl
    Friend WithEvents pgeGeneral As System.Windows.Forms.TabPage
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents chkAccelerate As System.Windows.Forms.CheckBox
End Class
