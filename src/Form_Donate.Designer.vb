<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Donate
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
        Me.Label_Donate_Info = New System.Windows.Forms.Label()
        Me.Button_Donate_Web = New System.Windows.Forms.Button()
        Me.Label_Donate_EMail = New System.Windows.Forms.Label()
        Me.TextBox_Donate_EMail = New System.Windows.Forms.TextBox()
        Me.Button_Register = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label_Donate_Info
        '
        Me.Label_Donate_Info.Location = New System.Drawing.Point(12, 9)
        Me.Label_Donate_Info.Name = "Label_Donate_Info"
        Me.Label_Donate_Info.Size = New System.Drawing.Size(360, 45)
        Me.Label_Donate_Info.TabIndex = 0
        Me.Label_Donate_Info.Text = "Donate to generate images up to 500 px. After the donation, insert the e-mail you gave with it and register."
        '
        'Button_Donate_Web
        '
        Me.Button_Donate_Web.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Donate_Web.Location = New System.Drawing.Point(12, 57)
        Me.Button_Donate_Web.Name = "Button_Donate_Web"
        Me.Button_Donate_Web.Size = New System.Drawing.Size(360, 28)
        Me.Button_Donate_Web.TabIndex = 1
        Me.Button_Donate_Web.Text = "Donate"
        Me.Button_Donate_Web.UseVisualStyleBackColor = True
        '
        'Label_Donate_EMail
        '
        Me.Label_Donate_EMail.ForeColor = System.Drawing.Color.Blue
        Me.Label_Donate_EMail.Location = New System.Drawing.Point(12, 96)
        Me.Label_Donate_EMail.Name = "Label_Donate_EMail"
        Me.Label_Donate_EMail.Size = New System.Drawing.Size(61, 20)
        Me.Label_Donate_EMail.TabIndex = 2
        Me.Label_Donate_EMail.Text = "E-mail"
        Me.Label_Donate_EMail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Donate_EMail
        '
        Me.TextBox_Donate_EMail.Location = New System.Drawing.Point(79, 96)
        Me.TextBox_Donate_EMail.Name = "TextBox_Donate_EMail"
        Me.TextBox_Donate_EMail.Size = New System.Drawing.Size(293, 20)
        Me.TextBox_Donate_EMail.TabIndex = 3
        '
        'Button_Register
        '
        Me.Button_Register.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Register.Location = New System.Drawing.Point(12, 124)
        Me.Button_Register.Name = "Button_Register"
        Me.Button_Register.Size = New System.Drawing.Size(360, 28)
        Me.Button_Register.TabIndex = 4
        Me.Button_Register.Text = "Register"
        Me.Button_Register.UseVisualStyleBackColor = True
        '
        'Form_Donate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(384, 164)
        Me.Controls.Add(Me.Button_Register)
        Me.Controls.Add(Me.TextBox_Donate_EMail)
        Me.Controls.Add(Me.Label_Donate_EMail)
        Me.Controls.Add(Me.Button_Donate_Web)
        Me.Controls.Add(Me.Label_Donate_Info)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Donate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Donate and register"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label_Donate_Info As System.Windows.Forms.Label
    Friend WithEvents Button_Donate_Web As System.Windows.Forms.Button
    Friend WithEvents Label_Donate_EMail As System.Windows.Forms.Label
    Friend WithEvents TextBox_Donate_EMail As System.Windows.Forms.TextBox
    Friend WithEvents Button_Register As System.Windows.Forms.Button

End Class
