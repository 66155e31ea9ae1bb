<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormAbout
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAbout))
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.LabelVisitProductWebsite = New System.Windows.Forms.Label()
        Me.LinkLabelWebsite = New System.Windows.Forms.LinkLabel()
        Me.LabelCopyright = New System.Windows.Forms.Label()
        Me.LabelVersion = New System.Windows.Forms.Label()
        Me.LabelProductName = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LabelLicenseName1 = New System.Windows.Forms.Label()
        Me.LabelLicense = New System.Windows.Forms.Label()
        Me.LabelWarning = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonOk
        '
        Me.ButtonOk.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonOk.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOk.Location = New System.Drawing.Point(318, 277)
        Me.ButtonOk.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(100, 30)
        Me.ButtonOk.TabIndex = 0
        Me.ButtonOk.Text = "&OK"
        Me.ButtonOk.UseVisualStyleBackColor = True
        '
        'LabelVisitProductWebsite
        '
        Me.LabelVisitProductWebsite.AutoSize = True
        Me.LabelVisitProductWebsite.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVisitProductWebsite.Location = New System.Drawing.Point(12, 72)
        Me.LabelVisitProductWebsite.Name = "LabelVisitProductWebsite"
        Me.LabelVisitProductWebsite.Size = New System.Drawing.Size(99, 16)
        Me.LabelVisitProductWebsite.TabIndex = 9
        Me.LabelVisitProductWebsite.Text = "Visit Website:"
        '
        'LinkLabelWebsite
        '
        Me.LinkLabelWebsite.AutoSize = True
        Me.LinkLabelWebsite.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabelWebsite.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabelWebsite.Location = New System.Drawing.Point(12, 88)
        Me.LinkLabelWebsite.Name = "LinkLabelWebsite"
        Me.LinkLabelWebsite.Size = New System.Drawing.Size(277, 16)
        Me.LinkLabelWebsite.TabIndex = 10
        Me.LinkLabelWebsite.TabStop = True
        Me.LinkLabelWebsite.Text = "https://www.product-site.example"
        '
        'LabelCopyright
        '
        Me.LabelCopyright.AutoSize = True
        Me.LabelCopyright.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCopyright.Location = New System.Drawing.Point(12, 43)
        Me.LabelCopyright.Name = "LabelCopyright"
        Me.LabelCopyright.Size = New System.Drawing.Size(406, 16)
        Me.LabelCopyright.TabIndex = 8
        Me.LabelCopyright.Text = "Copyright © Sample Vendor Ltd. All rights reserved."
        '
        'LabelVersion
        '
        Me.LabelVersion.AutoSize = True
        Me.LabelVersion.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVersion.Location = New System.Drawing.Point(12, 27)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(81, 16)
        Me.LabelVersion.TabIndex = 7
        Me.LabelVersion.Text = "Version 1.0"
        '
        'LabelProductName
        '
        Me.LabelProductName.AutoSize = True
        Me.LabelProductName.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProductName.Location = New System.Drawing.Point(12, 9)
        Me.LabelProductName.Name = "LabelProductName"
        Me.LabelProductName.Size = New System.Drawing.Size(186, 18)
        Me.LabelProductName.TabIndex = 6
        Me.LabelProductName.Text = "JPG to PDF Converter"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LabelLicenseName1)
        Me.GroupBox1.Controls.Add(Me.LabelLicense)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 117)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(403, 50)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        '
        'LabelLicenseName1
        '
        Me.LabelLicenseName1.AutoSize = True
        Me.LabelLicenseName1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLicenseName1.Location = New System.Drawing.Point(75, 19)
        Me.LabelLicenseName1.Name = "LabelLicenseName1"
        Me.LabelLicenseName1.Size = New System.Drawing.Size(39, 16)
        Me.LabelLicenseName1.TabIndex = 14
        Me.LabelLicenseName1.Text = "Trial"
        '
        'LabelLicense
        '
        Me.LabelLicense.AutoSize = True
        Me.LabelLicense.Location = New System.Drawing.Point(6, 19)
        Me.LabelLicense.Name = "LabelLicense"
        Me.LabelLicense.Size = New System.Drawing.Size(63, 16)
        Me.LabelLicense.TabIndex = 0
        Me.LabelLicense.Text = "License:"
        '
        'LabelWarning
        '
        Me.LabelWarning.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWarning.Location = New System.Drawing.Point(12, 179)
        Me.LabelWarning.Name = "LabelWarning"
        Me.LabelWarning.Size = New System.Drawing.Size(406, 70)
        Me.LabelWarning.TabIndex = 14
        Me.LabelWarning.Text = resources.GetString("LabelWarning.Text")
        '
        'FormAbout
        '
        Me.AcceptButton = Me.ButtonOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonOk
        Me.ClientSize = New System.Drawing.Size(438, 325)
        Me.Controls.Add(Me.LabelWarning)
        Me.Controls.Add(Me.LabelVersion)
        Me.Controls.Add(Me.LabelCopyright)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LinkLabelWebsite)
        Me.Controls.Add(Me.LabelVisitProductWebsite)
        Me.Controls.Add(Me.LabelProductName)
        Me.Controls.Add(Me.ButtonOk)
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormAbout"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ButtonOk As Button
    Friend WithEvents LabelVisitProductWebsite As Label
    Friend WithEvents LinkLabelWebsite As LinkLabel
    Friend WithEvents LabelCopyright As Label
    Friend WithEvents LabelVersion As Label
    Friend WithEvents LabelProductName As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents LabelLicenseName1 As Label
    Friend WithEvents LabelLicense As Label
    Friend WithEvents LabelWarning As Label
End Class
