<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSharewarewarning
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSharewarewarning))
        Me.lnkWebsite = New System.Windows.Forms.LinkLabel
        Me.btnOK = New System.Windows.Forms.Button
        Me.lblPurchase = New System.Windows.Forms.Label
        Me.lblRegisteredto = New System.Windows.Forms.Label
        Me.lblRegister = New System.Windows.Forms.Label
        Me.lblLicensedcopy = New System.Windows.Forms.Label
        Me.lblEvaluationtime = New System.Windows.Forms.Label
        Me.lblEval = New System.Windows.Forms.Label
        Me.btnRegister = New System.Windows.Forms.Button
        Me.lblthirtydaystrial = New System.Windows.Forms.Label
        Me.lbllicense = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lnkWebsite
        '
        Me.lnkWebsite.AutoSize = True
        Me.lnkWebsite.BackColor = System.Drawing.Color.Transparent
        Me.lnkWebsite.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkWebsite.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkWebsite.Location = New System.Drawing.Point(80, 213)
        Me.lnkWebsite.Name = "lnkWebsite"
        Me.lnkWebsite.Size = New System.Drawing.Size(150, 14)
        Me.lnkWebsite.TabIndex = 7
        Me.lnkWebsite.TabStop = True
        Me.lnkWebsite.Text = "http://www.calsavo.com"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(394, 203)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 8
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'lblPurchase
        '
        Me.lblPurchase.AutoSize = True
        Me.lblPurchase.BackColor = System.Drawing.Color.Transparent
        Me.lblPurchase.Location = New System.Drawing.Point(22, 213)
        Me.lblPurchase.Name = "lblPurchase"
        Me.lblPurchase.Size = New System.Drawing.Size(52, 13)
        Me.lblPurchase.TabIndex = 9
        Me.lblPurchase.Text = "Web site:"
        '
        'lblRegisteredto
        '
        Me.lblRegisteredto.AutoSize = True
        Me.lblRegisteredto.BackColor = System.Drawing.Color.Transparent
        Me.lblRegisteredto.DataBindings.Add(New System.Windows.Forms.Binding("Visible", Global.imagedownloader.My.MySettings.Default, "lblRegisteredto", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblRegisteredto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegisteredto.Location = New System.Drawing.Point(101, 242)
        Me.lblRegisteredto.Name = "lblRegisteredto"
        Me.lblRegisteredto.Size = New System.Drawing.Size(55, 13)
        Me.lblRegisteredto.TabIndex = 52
        Me.lblRegisteredto.Text = "Username"
        Me.lblRegisteredto.Visible = Global.imagedownloader.My.MySettings.Default.lblRegisteredto
        '
        'lblRegister
        '
        Me.lblRegister.AutoSize = True
        Me.lblRegister.BackColor = System.Drawing.Color.Transparent
        Me.lblRegister.DataBindings.Add(New System.Windows.Forms.Binding("Visible", Global.imagedownloader.My.MySettings.Default, "lblRegister", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblRegister.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegister.Location = New System.Drawing.Point(22, 242)
        Me.lblRegister.Name = "lblRegister"
        Me.lblRegister.Size = New System.Drawing.Size(73, 13)
        Me.lblRegister.TabIndex = 51
        Me.lblRegister.Text = "Registered to:"
        Me.lblRegister.Visible = Global.imagedownloader.My.MySettings.Default.lblRegister
        '
        'lblLicensedcopy
        '
        Me.lblLicensedcopy.AutoSize = True
        Me.lblLicensedcopy.BackColor = System.Drawing.Color.Transparent
        Me.lblLicensedcopy.DataBindings.Add(New System.Windows.Forms.Binding("Visible", Global.imagedownloader.My.MySettings.Default, "lblLicensedcopy", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblLicensedcopy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLicensedcopy.ForeColor = System.Drawing.Color.Blue
        Me.lblLicensedcopy.Location = New System.Drawing.Point(364, 129)
        Me.lblLicensedcopy.Name = "lblLicensedcopy"
        Me.lblLicensedcopy.Size = New System.Drawing.Size(76, 13)
        Me.lblLicensedcopy.TabIndex = 50
        Me.lblLicensedcopy.Text = "Licensed copy"
        Me.lblLicensedcopy.Visible = Global.imagedownloader.My.MySettings.Default.lblLicensedcopy
        '
        'lblEvaluationtime
        '
        Me.lblEvaluationtime.AutoSize = True
        Me.lblEvaluationtime.BackColor = System.Drawing.Color.Transparent
        Me.lblEvaluationtime.DataBindings.Add(New System.Windows.Forms.Binding("Visible", Global.imagedownloader.My.MySettings.Default, "lblEvaluationtime", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblEvaluationtime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEvaluationtime.ForeColor = System.Drawing.Color.Blue
        Me.lblEvaluationtime.Location = New System.Drawing.Point(127, 242)
        Me.lblEvaluationtime.Name = "lblEvaluationtime"
        Me.lblEvaluationtime.Size = New System.Drawing.Size(44, 13)
        Me.lblEvaluationtime.TabIndex = 49
        Me.lblEvaluationtime.Text = "30 days"
        Me.lblEvaluationtime.Visible = Global.imagedownloader.My.MySettings.Default.lblEvaluationtime
        '
        'lblEval
        '
        Me.lblEval.AutoSize = True
        Me.lblEval.BackColor = System.Drawing.Color.Transparent
        Me.lblEval.DataBindings.Add(New System.Windows.Forms.Binding("Visible", Global.imagedownloader.My.MySettings.Default, "lblEval", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblEval.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEval.Location = New System.Drawing.Point(22, 242)
        Me.lblEval.Name = "lblEval"
        Me.lblEval.Size = New System.Drawing.Size(99, 13)
        Me.lblEval.TabIndex = 48
        Me.lblEval.Text = "Evaluation time left:"
        Me.lblEval.Visible = Global.imagedownloader.My.MySettings.Default.lblEval
        '
        'btnRegister
        '
        Me.btnRegister.DataBindings.Add(New System.Windows.Forms.Binding("Visible", Global.imagedownloader.My.MySettings.Default, "btnRegister", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnRegister.Location = New System.Drawing.Point(394, 232)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(75, 23)
        Me.btnRegister.TabIndex = 12
        Me.btnRegister.Text = "Register"
        Me.btnRegister.UseVisualStyleBackColor = True
        Me.btnRegister.Visible = Global.imagedownloader.My.MySettings.Default.btnRegister
        '
        'lblthirtydaystrial
        '
        Me.lblthirtydaystrial.AutoSize = True
        Me.lblthirtydaystrial.BackColor = System.Drawing.Color.Transparent
        Me.lblthirtydaystrial.DataBindings.Add(New System.Windows.Forms.Binding("Visible", Global.imagedownloader.My.MySettings.Default, "lblthirtydaystrial", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblthirtydaystrial.ForeColor = System.Drawing.Color.Blue
        Me.lblthirtydaystrial.Location = New System.Drawing.Point(377, 142)
        Me.lblthirtydaystrial.Name = "lblthirtydaystrial"
        Me.lblthirtydaystrial.Size = New System.Drawing.Size(63, 13)
        Me.lblthirtydaystrial.TabIndex = 11
        Me.lblthirtydaystrial.Text = "30 days trial"
        Me.lblthirtydaystrial.Visible = Global.imagedownloader.My.MySettings.Default.lblthirtydaystrial
        '
        'lbllicense
        '
        Me.lbllicense.AutoSize = True
        Me.lbllicense.BackColor = System.Drawing.Color.Transparent
        Me.lbllicense.DataBindings.Add(New System.Windows.Forms.Binding("Visible", Global.imagedownloader.My.MySettings.Default, "lbllicense", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lbllicense.Location = New System.Drawing.Point(377, 113)
        Me.lbllicense.Name = "lbllicense"
        Me.lbllicense.Size = New System.Drawing.Size(47, 13)
        Me.lbllicense.TabIndex = 10
        Me.lbllicense.Text = "License:"
        Me.lbllicense.Visible = Global.imagedownloader.My.MySettings.Default.lbllicense
        '
        'frmSharewarewarning
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(481, 267)
        Me.Controls.Add(Me.lblRegisteredto)
        Me.Controls.Add(Me.lblRegister)
        Me.Controls.Add(Me.lblLicensedcopy)
        Me.Controls.Add(Me.lblEvaluationtime)
        Me.Controls.Add(Me.lblEval)
        Me.Controls.Add(Me.btnRegister)
        Me.Controls.Add(Me.lblthirtydaystrial)
        Me.Controls.Add(Me.lbllicense)
        Me.Controls.Add(Me.lblPurchase)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lnkWebsite)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(487, 299)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(487, 299)
        Me.Name = "frmSharewarewarning"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Image downloader"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lnkWebsite As System.Windows.Forms.LinkLabel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lblPurchase As System.Windows.Forms.Label
    Friend WithEvents lbllicense As System.Windows.Forms.Label
    Friend WithEvents lblthirtydaystrial As System.Windows.Forms.Label
    Friend WithEvents btnRegister As System.Windows.Forms.Button
    Friend WithEvents lblEval As System.Windows.Forms.Label
    Friend WithEvents lblEvaluationtime As System.Windows.Forms.Label
    Friend WithEvents lblLicensedcopy As System.Windows.Forms.Label
    Friend WithEvents lblRegister As System.Windows.Forms.Label
    Friend WithEvents lblRegisteredto As System.Windows.Forms.Label
End Class
