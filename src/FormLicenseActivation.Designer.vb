<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormLicenseActivation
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
        Me.LabelVisitProductWebsite = New System.Windows.Forms.Label()
        Me.LinkLabelWebsite = New System.Windows.Forms.LinkLabel()
        Me.LabelVersion = New System.Windows.Forms.Label()
        Me.LabelProductName = New System.Windows.Forms.Label()
        Me.ButtonBuyLicense = New System.Windows.Forms.Button()
        Me.ButtonActivateLicense = New System.Windows.Forms.Button()
        Me.GroupBoxLicenseActivation = New System.Windows.Forms.GroupBox()
        Me.TextBoxLicenseKey = New System.Windows.Forms.TextBox()
        Me.LabelLicenseKey = New System.Windows.Forms.Label()
        Me.LabelFreeForPersonalUse = New System.Windows.Forms.Label()
        Me.LabelCopyright = New System.Windows.Forms.Label()
        Me.LabelTrialCount = New System.Windows.Forms.Label()
        Me.ButtonContactSupport = New System.Windows.Forms.Button()
        Me.GroupBoxLicenseActivation.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelVisitProductWebsite
        '
        Me.LabelVisitProductWebsite.AutoSize = True
        Me.LabelVisitProductWebsite.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVisitProductWebsite.Location = New System.Drawing.Point(12, 71)
        Me.LabelVisitProductWebsite.Name = "LabelVisitProductWebsite"
        Me.LabelVisitProductWebsite.Size = New System.Drawing.Size(99, 16)
        Me.LabelVisitProductWebsite.TabIndex = 3
        Me.LabelVisitProductWebsite.Text = "Visit Website:"
        '
        'LinkLabelWebsite
        '
        Me.LinkLabelWebsite.AutoSize = True
        Me.LinkLabelWebsite.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabelWebsite.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabelWebsite.Location = New System.Drawing.Point(12, 87)
        Me.LinkLabelWebsite.Name = "LinkLabelWebsite"
        Me.LinkLabelWebsite.Size = New System.Drawing.Size(277, 16)
        Me.LinkLabelWebsite.TabIndex = 4
        Me.LinkLabelWebsite.TabStop = True
        Me.LinkLabelWebsite.Text = "https://www.jpg-to-pdf-converter.example"
        '
        'LabelVersion
        '
        Me.LabelVersion.AutoSize = True
        Me.LabelVersion.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVersion.Location = New System.Drawing.Point(12, 27)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(81, 16)
        Me.LabelVersion.TabIndex = 1
        Me.LabelVersion.Text = "Version 1.0"
        '
        'LabelProductName
        '
        Me.LabelProductName.AutoSize = True
        Me.LabelProductName.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProductName.Location = New System.Drawing.Point(12, 9)
        Me.LabelProductName.Name = "LabelProductName"
        Me.LabelProductName.Size = New System.Drawing.Size(186, 18)
        Me.LabelProductName.TabIndex = 0
        Me.LabelProductName.Text = "JPG to PDF Converter"
        '
        'ButtonBuyLicense
        '
        Me.ButtonBuyLicense.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonBuyLicense.Location = New System.Drawing.Point(377, 260)
        Me.ButtonBuyLicense.Name = "ButtonBuyLicense"
        Me.ButtonBuyLicense.Size = New System.Drawing.Size(147, 37)
        Me.ButtonBuyLicense.TabIndex = 9
        Me.ButtonBuyLicense.Text = "&Buy License"
        Me.ButtonBuyLicense.UseVisualStyleBackColor = True
        '
        'ButtonActivateLicense
        '
        Me.ButtonActivateLicense.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonActivateLicense.Location = New System.Drawing.Point(344, 43)
        Me.ButtonActivateLicense.Name = "ButtonActivateLicense"
        Me.ButtonActivateLicense.Size = New System.Drawing.Size(147, 37)
        Me.ButtonActivateLicense.TabIndex = 3
        Me.ButtonActivateLicense.Text = "&Activate License"
        Me.ButtonActivateLicense.UseVisualStyleBackColor = True
        '
        'GroupBoxLicenseActivation
        '
        Me.GroupBoxLicenseActivation.Controls.Add(Me.TextBoxLicenseKey)
        Me.GroupBoxLicenseActivation.Controls.Add(Me.ButtonActivateLicense)
        Me.GroupBoxLicenseActivation.Controls.Add(Me.LabelLicenseKey)
        Me.GroupBoxLicenseActivation.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxLicenseActivation.Location = New System.Drawing.Point(15, 135)
        Me.GroupBoxLicenseActivation.Name = "GroupBoxLicenseActivation"
        Me.GroupBoxLicenseActivation.Size = New System.Drawing.Size(506, 108)
        Me.GroupBoxLicenseActivation.TabIndex = 7
        Me.GroupBoxLicenseActivation.TabStop = False
        '
        'TextBoxLicenseKey
        '
        Me.TextBoxLicenseKey.Location = New System.Drawing.Point(16, 57)
        Me.TextBoxLicenseKey.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxLicenseKey.Name = "TextBoxLicenseKey"
        Me.TextBoxLicenseKey.Size = New System.Drawing.Size(321, 23)
        Me.TextBoxLicenseKey.TabIndex = 2
        '
        'LabelLicenseKey
        '
        Me.LabelLicenseKey.AutoSize = True
        Me.LabelLicenseKey.Location = New System.Drawing.Point(16, 37)
        Me.LabelLicenseKey.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelLicenseKey.Name = "LabelLicenseKey"
        Me.LabelLicenseKey.Size = New System.Drawing.Size(132, 16)
        Me.LabelLicenseKey.TabIndex = 1
        Me.LabelLicenseKey.Text = "Enter License Key:"
        '
        'LabelFreeForPersonalUse
        '
        Me.LabelFreeForPersonalUse.AutoSize = True
        Me.LabelFreeForPersonalUse.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFreeForPersonalUse.Location = New System.Drawing.Point(12, 116)
        Me.LabelFreeForPersonalUse.Name = "LabelFreeForPersonalUse"
        Me.LabelFreeForPersonalUse.Size = New System.Drawing.Size(237, 16)
        Me.LabelFreeForPersonalUse.TabIndex = 5
        Me.LabelFreeForPersonalUse.Text = "Fully-Functional 15 Days Free Trial"
        '
        'LabelCopyright
        '
        Me.LabelCopyright.AutoSize = True
        Me.LabelCopyright.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCopyright.Location = New System.Drawing.Point(12, 43)
        Me.LabelCopyright.Name = "LabelCopyright"
        Me.LabelCopyright.Size = New System.Drawing.Size(406, 16)
        Me.LabelCopyright.TabIndex = 2
        Me.LabelCopyright.Text = "Copyright © BelvoVio Softwares. All rights reserved."
        '
        'LabelTrialCount
        '
        Me.LabelTrialCount.AutoSize = True
        Me.LabelTrialCount.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTrialCount.Location = New System.Drawing.Point(255, 117)
        Me.LabelTrialCount.Name = "LabelTrialCount"
        Me.LabelTrialCount.Size = New System.Drawing.Size(106, 14)
        Me.LabelTrialCount.TabIndex = 6
        Me.LabelTrialCount.Text = "(15 Days Left)"
        '
        'ButtonContactSupport
        '
        Me.ButtonContactSupport.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonContactSupport.Location = New System.Drawing.Point(224, 260)
        Me.ButtonContactSupport.Name = "ButtonContactSupport"
        Me.ButtonContactSupport.Size = New System.Drawing.Size(147, 37)
        Me.ButtonContactSupport.TabIndex = 8
        Me.ButtonContactSupport.Text = "&Contact Support"
        Me.ButtonContactSupport.UseVisualStyleBackColor = True
        '
        'FormLicenseActivation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(537, 312)
        Me.Controls.Add(Me.ButtonContactSupport)
        Me.Controls.Add(Me.LabelTrialCount)
        Me.Controls.Add(Me.LabelCopyright)
        Me.Controls.Add(Me.ButtonBuyLicense)
        Me.Controls.Add(Me.LabelFreeForPersonalUse)
        Me.Controls.Add(Me.GroupBoxLicenseActivation)
        Me.Controls.Add(Me.LabelVisitProductWebsite)
        Me.Controls.Add(Me.LinkLabelWebsite)
        Me.Controls.Add(Me.LabelVersion)
        Me.Controls.Add(Me.LabelProductName)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormLicenseActivation"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Activate License"
        Me.GroupBoxLicenseActivation.ResumeLayout(False)
        Me.GroupBoxLicenseActivation.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelVisitProductWebsite As Label
    Friend WithEvents LinkLabelWebsite As LinkLabel
    Friend WithEvents LabelVersion As Label
    Friend WithEvents LabelProductName As Label
    Friend WithEvents ButtonBuyLicense As Button
    Friend WithEvents GroupBoxLicenseActivation As GroupBox
    Friend WithEvents ButtonActivateLicense As Button
    Friend WithEvents LabelFreeForPersonalUse As Label
    Friend WithEvents TextBoxLicenseKey As TextBox
    Friend WithEvents LabelLicenseKey As Label
    Friend WithEvents LabelCopyright As Label
    Friend WithEvents LabelTrialCount As Label
    Friend WithEvents ButtonContactSupport As Button
End Class
