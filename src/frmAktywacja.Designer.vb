<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAktywacja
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAktywacja))
        Me.tbRequestCode = New System.Windows.Forms.TextBox()
        Me.tbProductKey = New System.Windows.Forms.MaskedTextBox()
        Me.btnRegistration = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'tbRequestCode
        '
        Me.tbRequestCode.Enabled = False
        Me.tbRequestCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.tbRequestCode.Location = New System.Drawing.Point(12, 104)
        Me.tbRequestCode.Name = "tbRequestCode"
        Me.tbRequestCode.Size = New System.Drawing.Size(412, 26)
        Me.tbRequestCode.TabIndex = 0
        Me.tbRequestCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbProductKey
        '
        Me.tbProductKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.tbProductKey.Location = New System.Drawing.Point(12, 152)
        Me.tbProductKey.Mask = "AAAAA-AAAAA-AAAAA-AAAAA"
        Me.tbProductKey.Name = "tbProductKey"
        Me.tbProductKey.Size = New System.Drawing.Size(412, 26)
        Me.tbProductKey.TabIndex = 8
        Me.tbProductKey.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnRegistration
        '
        Me.btnRegistration.Location = New System.Drawing.Point(56, 184)
        Me.btnRegistration.Name = "btnRegistration"
        Me.btnRegistration.Size = New System.Drawing.Size(134, 36)
        Me.btnRegistration.TabIndex = 11
        Me.btnRegistration.Text = "Rejestracja programu"
        Me.btnRegistration.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(253, 184)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(134, 36)
        Me.Button3.TabIndex = 12
        Me.Button3.Text = "Aktywuj program"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(164, 85)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 16)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "ID użytkownika"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(164, 133)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 16)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "klucz programu"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.BackColor = System.Drawing.Color.Khaki
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label100.Location = New System.Drawing.Point(25, 9)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(390, 64)
        Me.Label100.TabIndex = 62
        Me.Label100.Text = resources.GetString("Label100.Text")
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmAktywacja
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(438, 232)
        Me.Controls.Add(Me.Label100)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.btnRegistration)
        Me.Controls.Add(Me.tbProductKey)
        Me.Controls.Add(Me.tbRequestCode)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAktywacja"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aktywacja programu"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbRequestCode As System.Windows.Forms.TextBox
    Friend WithEvents tbProductKey As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btnRegistration As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
End Class
