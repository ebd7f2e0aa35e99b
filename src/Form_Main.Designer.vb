<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Main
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Main))
        Me.Timer_Update = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Close = New System.Windows.Forms.Timer(Me.components)
        Me.WebBrowser_Stats = New System.Windows.Forms.WebBrowser()
        Me.PictureBox_QR = New System.Windows.Forms.PictureBox()
        Me.Button_Generate = New System.Windows.Forms.Button()
        Me.TabControl_QR = New System.Windows.Forms.TabControl()
        Me.TabPage_URL = New System.Windows.Forms.TabPage()
        Me.TextBox_URL = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage_FreeText = New System.Windows.Forms.TabPage()
        Me.TextBox_FreeText = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TabPage_SMS = New System.Windows.Forms.TabPage()
        Me.TextBox_SMS_Message = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox_SMS_Phone = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TabPage_Phone = New System.Windows.Forms.TabPage()
        Me.TextBox_Phone = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TabPage_vCard = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TextBox_vc_URL = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBox_vc_Country = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBox_vc_Region = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBox_vc_City = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox_vc_Postcode = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox_vc_Street = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBox_vc_FAX = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBox_vc_Cellphone = New System.Windows.Forms.TextBox()
        Me.TextBox_vc_Phone = New System.Windows.Forms.TextBox()
        Me.TextBox_vc_EMail = New System.Windows.Forms.TextBox()
        Me.TextBox_vc_Name0 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox_vc_Name1 = New System.Windows.Forms.TextBox()
        Me.TextBox_vc_Organization = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TabPage_EMail = New System.Windows.Forms.TabPage()
        Me.TextBox_EMail = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TabPage_WiFi = New System.Windows.Forms.TabPage()
        Me.RadioButton_WiFi_NO = New System.Windows.Forms.RadioButton()
        Me.RadioButton_WiFi_WEP = New System.Windows.Forms.RadioButton()
        Me.RadioButton_WiFi_WPA = New System.Windows.Forms.RadioButton()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBox_WiFi_Password = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBox_WiFi_SSID = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TabPage_Payment = New System.Windows.Forms.TabPage()
        Me.Label_Payment_Info = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TextBox_Payment_Description = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TextBox_Payment_Type = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TextBox_Payment_Date_Year = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TextBox_Payment_Date_Month = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TextBox_Payment_Date_Day = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TextBox_Payment_Recipient_Name = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TextBox_Payment_Sender_Reference = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBox_Payment_Currency = New System.Windows.Forms.TextBox()
        Me.TextBox_Payment_Amount = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBox_Payment_BIC = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBox_Payment_IBAN = New System.Windows.Forms.TextBox()
        Me.Label_Payment_IBAN = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TabPage_Options = New System.Windows.Forms.TabPage()
        Me.Button_Proxy_Test = New System.Windows.Forms.Button()
        Me.Button_Options_Save = New System.Windows.Forms.Button()
        Me.TextBox_Proxy_Port = New System.Windows.Forms.TextBox()
        Me.Label_Options_Line = New System.Windows.Forms.Label()
        Me.Button_Ck_Ver = New System.Windows.Forms.Button()
        Me.TextBox_Proxy_Password = New System.Windows.Forms.TextBox()
        Me.CheckBox_Proxy = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox_Proxy_User = New System.Windows.Forms.TextBox()
        Me.TextBox_Proxy_URL = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Timer_AutoGenerate = New System.Windows.Forms.Timer(Me.components)
        Me.Button_SaveFile = New System.Windows.Forms.Button()
        Me.Button_ClipCopy = New System.Windows.Forms.Button()
        Me.Label_Status = New System.Windows.Forms.Label()
        Me.SaveFileDialog_PIC = New System.Windows.Forms.SaveFileDialog()
        Me.Button_Donate = New System.Windows.Forms.Button()
        Me.ComboBox_RES = New System.Windows.Forms.ComboBox()
        Me.Label43 = New System.Windows.Forms.Label()
        CType(Me.PictureBox_QR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl_QR.SuspendLayout()
        Me.TabPage_URL.SuspendLayout()
        Me.TabPage_FreeText.SuspendLayout()
        Me.TabPage_SMS.SuspendLayout()
        Me.TabPage_Phone.SuspendLayout()
        Me.TabPage_vCard.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage_EMail.SuspendLayout()
        Me.TabPage_WiFi.SuspendLayout()
        Me.TabPage_Payment.SuspendLayout()
        Me.TabPage_Options.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer_Update
        '
        Me.Timer_Update.Interval = 30000
        '
        'Timer_Close
        '
        '
        'WebBrowser_Stats
        '
        Me.WebBrowser_Stats.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebBrowser_Stats.Location = New System.Drawing.Point(578, 247)
        Me.WebBrowser_Stats.Margin = New System.Windows.Forms.Padding(0)
        Me.WebBrowser_Stats.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser_Stats.Name = "WebBrowser_Stats"
        Me.WebBrowser_Stats.ScriptErrorsSuppressed = True
        Me.WebBrowser_Stats.ScrollBarsEnabled = False
        Me.WebBrowser_Stats.Size = New System.Drawing.Size(48, 21)
        Me.WebBrowser_Stats.TabIndex = 107
        Me.WebBrowser_Stats.Visible = False
        '
        'PictureBox_QR
        '
        Me.PictureBox_QR.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox_QR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_QR.Image = CType(resources.GetObject("PictureBox_QR.Image"), System.Drawing.Image)
        Me.PictureBox_QR.Location = New System.Drawing.Point(442, 32)
        Me.PictureBox_QR.Name = "PictureBox_QR"
        Me.PictureBox_QR.Size = New System.Drawing.Size(210, 210)
        Me.PictureBox_QR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox_QR.TabIndex = 108
        Me.PictureBox_QR.TabStop = False
        '
        'Button_Generate
        '
        Me.Button_Generate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Generate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Generate.Location = New System.Drawing.Point(6, 248)
        Me.Button_Generate.Name = "Button_Generate"
        Me.Button_Generate.Size = New System.Drawing.Size(121, 27)
        Me.Button_Generate.TabIndex = 109
        Me.Button_Generate.Text = "Generate"
        Me.Button_Generate.UseVisualStyleBackColor = True
        '
        'TabControl_QR
        '
        Me.TabControl_QR.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl_QR.Controls.Add(Me.TabPage_URL)
        Me.TabControl_QR.Controls.Add(Me.TabPage_FreeText)
        Me.TabControl_QR.Controls.Add(Me.TabPage_SMS)
        Me.TabControl_QR.Controls.Add(Me.TabPage_Phone)
        Me.TabControl_QR.Controls.Add(Me.TabPage_vCard)
        Me.TabControl_QR.Controls.Add(Me.TabPage_EMail)
        Me.TabControl_QR.Controls.Add(Me.TabPage_WiFi)
        Me.TabControl_QR.Controls.Add(Me.TabPage_Payment)
        Me.TabControl_QR.Controls.Add(Me.TabPage_Options)
        Me.TabControl_QR.Location = New System.Drawing.Point(7, 12)
        Me.TabControl_QR.Multiline = True
        Me.TabControl_QR.Name = "TabControl_QR"
        Me.TabControl_QR.SelectedIndex = 0
        Me.TabControl_QR.Size = New System.Drawing.Size(424, 231)
        Me.TabControl_QR.TabIndex = 110
        '
        'TabPage_URL
        '
        Me.TabPage_URL.BackColor = System.Drawing.Color.LightBlue
        Me.TabPage_URL.Controls.Add(Me.TextBox_URL)
        Me.TabPage_URL.Controls.Add(Me.Label1)
        Me.TabPage_URL.Location = New System.Drawing.Point(4, 40)
        Me.TabPage_URL.Name = "TabPage_URL"
        Me.TabPage_URL.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_URL.Size = New System.Drawing.Size(416, 187)
        Me.TabPage_URL.TabIndex = 0
        Me.TabPage_URL.Text = "URL"
        Me.TabPage_URL.UseVisualStyleBackColor = True
        '
        'TextBox_URL
        '
        Me.TextBox_URL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_URL.Location = New System.Drawing.Point(72, 15)
        Me.TextBox_URL.Name = "TextBox_URL"
        Me.TextBox_URL.Size = New System.Drawing.Size(333, 20)
        Me.TextBox_URL.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.SkyBlue
        Me.Label1.Location = New System.Drawing.Point(6, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(404, 32)
        Me.Label1.TabIndex = 111
        Me.Label1.Text = "Site URL"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage_FreeText
        '
        Me.TabPage_FreeText.Controls.Add(Me.TextBox_FreeText)
        Me.TabPage_FreeText.Controls.Add(Me.Label9)
        Me.TabPage_FreeText.Location = New System.Drawing.Point(4, 40)
        Me.TabPage_FreeText.Name = "TabPage_FreeText"
        Me.TabPage_FreeText.Size = New System.Drawing.Size(416, 187)
        Me.TabPage_FreeText.TabIndex = 4
        Me.TabPage_FreeText.Text = "Free text"
        Me.TabPage_FreeText.UseVisualStyleBackColor = True
        '
        'TextBox_FreeText
        '
        Me.TextBox_FreeText.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_FreeText.Location = New System.Drawing.Point(90, 15)
        Me.TextBox_FreeText.Multiline = True
        Me.TextBox_FreeText.Name = "TextBox_FreeText"
        Me.TextBox_FreeText.Size = New System.Drawing.Size(308, 161)
        Me.TextBox_FreeText.TabIndex = 116
        '
        'Label9
        '
        Me.Label9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.BackColor = System.Drawing.Color.SkyBlue
        Me.Label9.Location = New System.Drawing.Point(3, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(404, 173)
        Me.Label9.TabIndex = 117
        Me.Label9.Text = "Message"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage_SMS
        '
        Me.TabPage_SMS.Controls.Add(Me.TextBox_SMS_Message)
        Me.TabPage_SMS.Controls.Add(Me.Label7)
        Me.TabPage_SMS.Controls.Add(Me.TextBox_SMS_Phone)
        Me.TabPage_SMS.Controls.Add(Me.Label6)
        Me.TabPage_SMS.Location = New System.Drawing.Point(4, 40)
        Me.TabPage_SMS.Name = "TabPage_SMS"
        Me.TabPage_SMS.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_SMS.Size = New System.Drawing.Size(416, 187)
        Me.TabPage_SMS.TabIndex = 1
        Me.TabPage_SMS.Text = "SMS"
        Me.TabPage_SMS.UseVisualStyleBackColor = True
        '
        'TextBox_SMS_Message
        '
        Me.TextBox_SMS_Message.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_SMS_Message.Location = New System.Drawing.Point(93, 56)
        Me.TextBox_SMS_Message.Multiline = True
        Me.TextBox_SMS_Message.Name = "TextBox_SMS_Message"
        Me.TextBox_SMS_Message.Size = New System.Drawing.Size(308, 72)
        Me.TextBox_SMS_Message.TabIndex = 114
        '
        'Label7
        '
        Me.Label7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.SkyBlue
        Me.Label7.Location = New System.Drawing.Point(6, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(404, 86)
        Me.Label7.TabIndex = 115
        Me.Label7.Text = "Message"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_SMS_Phone
        '
        Me.TextBox_SMS_Phone.Location = New System.Drawing.Point(93, 16)
        Me.TextBox_SMS_Phone.Name = "TextBox_SMS_Phone"
        Me.TextBox_SMS_Phone.Size = New System.Drawing.Size(165, 20)
        Me.TextBox_SMS_Phone.TabIndex = 112
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.Color.SkyBlue
        Me.Label6.Location = New System.Drawing.Point(6, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(404, 32)
        Me.Label6.TabIndex = 113
        Me.Label6.Text = "Phone number"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage_Phone
        '
        Me.TabPage_Phone.Controls.Add(Me.TextBox_Phone)
        Me.TabPage_Phone.Controls.Add(Me.Label8)
        Me.TabPage_Phone.Location = New System.Drawing.Point(4, 40)
        Me.TabPage_Phone.Name = "TabPage_Phone"
        Me.TabPage_Phone.Size = New System.Drawing.Size(416, 187)
        Me.TabPage_Phone.TabIndex = 2
        Me.TabPage_Phone.Text = "Phone number"
        Me.TabPage_Phone.UseVisualStyleBackColor = True
        '
        'TextBox_Phone
        '
        Me.TextBox_Phone.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_Phone.Location = New System.Drawing.Point(93, 16)
        Me.TextBox_Phone.Name = "TextBox_Phone"
        Me.TextBox_Phone.Size = New System.Drawing.Size(165, 20)
        Me.TextBox_Phone.TabIndex = 114
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.Color.SkyBlue
        Me.Label8.Location = New System.Drawing.Point(6, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(404, 32)
        Me.Label8.TabIndex = 115
        Me.Label8.Text = "Phone number"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage_vCard
        '
        Me.TabPage_vCard.Controls.Add(Me.Panel1)
        Me.TabPage_vCard.Location = New System.Drawing.Point(4, 40)
        Me.TabPage_vCard.Name = "TabPage_vCard"
        Me.TabPage_vCard.Size = New System.Drawing.Size(416, 187)
        Me.TabPage_vCard.TabIndex = 3
        Me.TabPage_vCard.Text = "vCard"
        Me.TabPage_vCard.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.TextBox_vc_URL)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.TextBox_vc_Country)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.TextBox_vc_Region)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.TextBox_vc_City)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.TextBox_vc_Postcode)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.TextBox_vc_Street)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.TextBox_vc_FAX)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.TextBox_vc_Cellphone)
        Me.Panel1.Controls.Add(Me.TextBox_vc_Phone)
        Me.Panel1.Controls.Add(Me.TextBox_vc_EMail)
        Me.Panel1.Controls.Add(Me.TextBox_vc_Name0)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.TextBox_vc_Name1)
        Me.Panel1.Controls.Add(Me.TextBox_vc_Organization)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Location = New System.Drawing.Point(1, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(412, 203)
        Me.Panel1.TabIndex = 123
        '
        'TextBox_vc_URL
        '
        Me.TextBox_vc_URL.Location = New System.Drawing.Point(51, 289)
        Me.TextBox_vc_URL.Name = "TextBox_vc_URL"
        Me.TextBox_vc_URL.Size = New System.Drawing.Size(330, 20)
        Me.TextBox_vc_URL.TabIndex = 140
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.SkyBlue
        Me.Label23.Location = New System.Drawing.Point(3, 282)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(387, 32)
        Me.Label23.TabIndex = 141
        Me.Label23.Text = "URL"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_vc_Country
        '
        Me.TextBox_vc_Country.Location = New System.Drawing.Point(226, 255)
        Me.TextBox_vc_Country.Name = "TextBox_vc_Country"
        Me.TextBox_vc_Country.Size = New System.Drawing.Size(155, 20)
        Me.TextBox_vc_Country.TabIndex = 138
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.SkyBlue
        Me.Label21.Location = New System.Drawing.Point(177, 248)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(213, 32)
        Me.Label21.TabIndex = 139
        Me.Label21.Text = "Country"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_vc_Region
        '
        Me.TextBox_vc_Region.Location = New System.Drawing.Point(80, 255)
        Me.TextBox_vc_Region.Name = "TextBox_vc_Region"
        Me.TextBox_vc_Region.Size = New System.Drawing.Size(94, 20)
        Me.TextBox_vc_Region.TabIndex = 136
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.SkyBlue
        Me.Label22.Location = New System.Drawing.Point(3, 248)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(174, 32)
        Me.Label22.TabIndex = 137
        Me.Label22.Text = "Region/State"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_vc_City
        '
        Me.TextBox_vc_City.Location = New System.Drawing.Point(183, 221)
        Me.TextBox_vc_City.Name = "TextBox_vc_City"
        Me.TextBox_vc_City.Size = New System.Drawing.Size(198, 20)
        Me.TextBox_vc_City.TabIndex = 134
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.SkyBlue
        Me.Label20.Location = New System.Drawing.Point(153, 214)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(237, 32)
        Me.Label20.TabIndex = 135
        Me.Label20.Text = "City"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_vc_Postcode
        '
        Me.TextBox_vc_Postcode.Location = New System.Drawing.Point(62, 221)
        Me.TextBox_vc_Postcode.Name = "TextBox_vc_Postcode"
        Me.TextBox_vc_Postcode.Size = New System.Drawing.Size(78, 20)
        Me.TextBox_vc_Postcode.TabIndex = 132
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.SkyBlue
        Me.Label19.Location = New System.Drawing.Point(3, 214)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(150, 32)
        Me.Label19.TabIndex = 133
        Me.Label19.Text = "Postcode"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_vc_Street
        '
        Me.TextBox_vc_Street.Location = New System.Drawing.Point(51, 187)
        Me.TextBox_vc_Street.Name = "TextBox_vc_Street"
        Me.TextBox_vc_Street.Size = New System.Drawing.Size(330, 20)
        Me.TextBox_vc_Street.TabIndex = 130
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.SkyBlue
        Me.Label18.Location = New System.Drawing.Point(3, 180)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(387, 32)
        Me.Label18.TabIndex = 131
        Me.Label18.Text = "Street"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.SkyBlue
        Me.Label17.Location = New System.Drawing.Point(3, 319)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(378, 32)
        Me.Label17.TabIndex = 129
        Me.Label17.Text = "BOTTOM"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label17.Visible = False
        '
        'TextBox_vc_FAX
        '
        Me.TextBox_vc_FAX.Location = New System.Drawing.Point(51, 153)
        Me.TextBox_vc_FAX.Name = "TextBox_vc_FAX"
        Me.TextBox_vc_FAX.Size = New System.Drawing.Size(123, 20)
        Me.TextBox_vc_FAX.TabIndex = 127
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.SkyBlue
        Me.Label16.Location = New System.Drawing.Point(3, 146)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(387, 32)
        Me.Label16.TabIndex = 128
        Me.Label16.Text = "FAX"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_vc_Cellphone
        '
        Me.TextBox_vc_Cellphone.Location = New System.Drawing.Point(251, 119)
        Me.TextBox_vc_Cellphone.Name = "TextBox_vc_Cellphone"
        Me.TextBox_vc_Cellphone.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_vc_Cellphone.TabIndex = 125
        '
        'TextBox_vc_Phone
        '
        Me.TextBox_vc_Phone.Location = New System.Drawing.Point(51, 119)
        Me.TextBox_vc_Phone.Name = "TextBox_vc_Phone"
        Me.TextBox_vc_Phone.Size = New System.Drawing.Size(123, 20)
        Me.TextBox_vc_Phone.TabIndex = 123
        '
        'TextBox_vc_EMail
        '
        Me.TextBox_vc_EMail.Location = New System.Drawing.Point(81, 85)
        Me.TextBox_vc_EMail.Name = "TextBox_vc_EMail"
        Me.TextBox_vc_EMail.Size = New System.Drawing.Size(300, 20)
        Me.TextBox_vc_EMail.TabIndex = 121
        '
        'TextBox_vc_Name0
        '
        Me.TextBox_vc_Name0.Location = New System.Drawing.Point(47, 17)
        Me.TextBox_vc_Name0.Name = "TextBox_vc_Name0"
        Me.TextBox_vc_Name0.Size = New System.Drawing.Size(148, 20)
        Me.TextBox_vc_Name0.TabIndex = 116
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.SkyBlue
        Me.Label13.Location = New System.Drawing.Point(3, 78)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(387, 32)
        Me.Label13.TabIndex = 122
        Me.Label13.Text = "E-Mail"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_vc_Name1
        '
        Me.TextBox_vc_Name1.Location = New System.Drawing.Point(201, 17)
        Me.TextBox_vc_Name1.Name = "TextBox_vc_Name1"
        Me.TextBox_vc_Name1.Size = New System.Drawing.Size(180, 20)
        Me.TextBox_vc_Name1.TabIndex = 118
        '
        'TextBox_vc_Organization
        '
        Me.TextBox_vc_Organization.Location = New System.Drawing.Point(81, 51)
        Me.TextBox_vc_Organization.Name = "TextBox_vc_Organization"
        Me.TextBox_vc_Organization.Size = New System.Drawing.Size(300, 20)
        Me.TextBox_vc_Organization.TabIndex = 119
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.SkyBlue
        Me.Label12.Location = New System.Drawing.Point(3, 44)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(387, 32)
        Me.Label12.TabIndex = 120
        Me.Label12.Text = "Organization"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.SkyBlue
        Me.Label11.Location = New System.Drawing.Point(3, 10)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(387, 32)
        Me.Label11.TabIndex = 117
        Me.Label11.Text = "Name"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.SkyBlue
        Me.Label15.Location = New System.Drawing.Point(181, 112)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(209, 32)
        Me.Label15.TabIndex = 126
        Me.Label15.Text = "Cell Phone"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.SkyBlue
        Me.Label14.Location = New System.Drawing.Point(3, 112)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(180, 32)
        Me.Label14.TabIndex = 124
        Me.Label14.Text = "Phone"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage_EMail
        '
        Me.TabPage_EMail.Controls.Add(Me.TextBox_EMail)
        Me.TabPage_EMail.Controls.Add(Me.Label10)
        Me.TabPage_EMail.Location = New System.Drawing.Point(4, 40)
        Me.TabPage_EMail.Name = "TabPage_EMail"
        Me.TabPage_EMail.Size = New System.Drawing.Size(416, 187)
        Me.TabPage_EMail.TabIndex = 5
        Me.TabPage_EMail.Text = "E-Mail"
        Me.TabPage_EMail.UseVisualStyleBackColor = True
        '
        'TextBox_EMail
        '
        Me.TextBox_EMail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_EMail.Location = New System.Drawing.Point(93, 16)
        Me.TextBox_EMail.Name = "TextBox_EMail"
        Me.TextBox_EMail.Size = New System.Drawing.Size(308, 20)
        Me.TextBox_EMail.TabIndex = 116
        '
        'Label10
        '
        Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.BackColor = System.Drawing.Color.SkyBlue
        Me.Label10.Location = New System.Drawing.Point(6, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(404, 32)
        Me.Label10.TabIndex = 117
        Me.Label10.Text = "E-Mail"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage_WiFi
        '
        Me.TabPage_WiFi.Controls.Add(Me.RadioButton_WiFi_NO)
        Me.TabPage_WiFi.Controls.Add(Me.RadioButton_WiFi_WEP)
        Me.TabPage_WiFi.Controls.Add(Me.RadioButton_WiFi_WPA)
        Me.TabPage_WiFi.Controls.Add(Me.Label26)
        Me.TabPage_WiFi.Controls.Add(Me.TextBox_WiFi_Password)
        Me.TabPage_WiFi.Controls.Add(Me.Label25)
        Me.TabPage_WiFi.Controls.Add(Me.TextBox_WiFi_SSID)
        Me.TabPage_WiFi.Controls.Add(Me.Label24)
        Me.TabPage_WiFi.Location = New System.Drawing.Point(4, 40)
        Me.TabPage_WiFi.Name = "TabPage_WiFi"
        Me.TabPage_WiFi.Size = New System.Drawing.Size(416, 187)
        Me.TabPage_WiFi.TabIndex = 7
        Me.TabPage_WiFi.Text = "WiFi"
        Me.TabPage_WiFi.UseVisualStyleBackColor = True
        '
        'RadioButton_WiFi_NO
        '
        Me.RadioButton_WiFi_NO.AutoSize = True
        Me.RadioButton_WiFi_NO.BackColor = System.Drawing.Color.SkyBlue
        Me.RadioButton_WiFi_NO.Location = New System.Drawing.Point(286, 99)
        Me.RadioButton_WiFi_NO.Name = "RadioButton_WiFi_NO"
        Me.RadioButton_WiFi_NO.Size = New System.Drawing.Size(60, 17)
        Me.RadioButton_WiFi_NO.TabIndex = 122
        Me.RadioButton_WiFi_NO.Text = "nothing"
        Me.RadioButton_WiFi_NO.UseVisualStyleBackColor = False
        '
        'RadioButton_WiFi_WEP
        '
        Me.RadioButton_WiFi_WEP.AutoSize = True
        Me.RadioButton_WiFi_WEP.BackColor = System.Drawing.Color.SkyBlue
        Me.RadioButton_WiFi_WEP.Location = New System.Drawing.Point(208, 99)
        Me.RadioButton_WiFi_WEP.Name = "RadioButton_WiFi_WEP"
        Me.RadioButton_WiFi_WEP.Size = New System.Drawing.Size(50, 17)
        Me.RadioButton_WiFi_WEP.TabIndex = 121
        Me.RadioButton_WiFi_WEP.Text = "WEP"
        Me.RadioButton_WiFi_WEP.UseVisualStyleBackColor = False
        '
        'RadioButton_WiFi_WPA
        '
        Me.RadioButton_WiFi_WPA.AutoSize = True
        Me.RadioButton_WiFi_WPA.BackColor = System.Drawing.Color.SkyBlue
        Me.RadioButton_WiFi_WPA.Checked = True
        Me.RadioButton_WiFi_WPA.Location = New System.Drawing.Point(93, 99)
        Me.RadioButton_WiFi_WPA.Name = "RadioButton_WiFi_WPA"
        Me.RadioButton_WiFi_WPA.Size = New System.Drawing.Size(86, 17)
        Me.RadioButton_WiFi_WPA.TabIndex = 120
        Me.RadioButton_WiFi_WPA.TabStop = True
        Me.RadioButton_WiFi_WPA.Text = "WPA/WPA2"
        Me.RadioButton_WiFi_WPA.UseVisualStyleBackColor = False
        '
        'Label26
        '
        Me.Label26.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.BackColor = System.Drawing.Color.SkyBlue
        Me.Label26.Location = New System.Drawing.Point(6, 91)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(404, 32)
        Me.Label26.TabIndex = 119
        Me.Label26.Text = "Encryption"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_WiFi_Password
        '
        Me.TextBox_WiFi_Password.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_WiFi_Password.Location = New System.Drawing.Point(93, 57)
        Me.TextBox_WiFi_Password.MaxLength = 100
        Me.TextBox_WiFi_Password.Name = "TextBox_WiFi_Password"
        Me.TextBox_WiFi_Password.Size = New System.Drawing.Size(165, 20)
        Me.TextBox_WiFi_Password.TabIndex = 116
        '
        'Label25
        '
        Me.Label25.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.BackColor = System.Drawing.Color.SkyBlue
        Me.Label25.Location = New System.Drawing.Point(6, 50)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(404, 32)
        Me.Label25.TabIndex = 117
        Me.Label25.Text = "Password"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_WiFi_SSID
        '
        Me.TextBox_WiFi_SSID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_WiFi_SSID.Location = New System.Drawing.Point(93, 16)
        Me.TextBox_WiFi_SSID.MaxLength = 200
        Me.TextBox_WiFi_SSID.Name = "TextBox_WiFi_SSID"
        Me.TextBox_WiFi_SSID.Size = New System.Drawing.Size(165, 20)
        Me.TextBox_WiFi_SSID.TabIndex = 114
        '
        'Label24
        '
        Me.Label24.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.BackColor = System.Drawing.Color.SkyBlue
        Me.Label24.Location = New System.Drawing.Point(6, 9)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(404, 32)
        Me.Label24.TabIndex = 115
        Me.Label24.Text = "SSID"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage_Payment
        '
        Me.TabPage_Payment.AutoScroll = True
        Me.TabPage_Payment.Controls.Add(Me.Label_Payment_Info)
        Me.TabPage_Payment.Controls.Add(Me.Label42)
        Me.TabPage_Payment.Controls.Add(Me.TextBox_Payment_Description)
        Me.TabPage_Payment.Controls.Add(Me.Label41)
        Me.TabPage_Payment.Controls.Add(Me.TextBox_Payment_Type)
        Me.TabPage_Payment.Controls.Add(Me.Label40)
        Me.TabPage_Payment.Controls.Add(Me.Label39)
        Me.TabPage_Payment.Controls.Add(Me.TextBox_Payment_Date_Year)
        Me.TabPage_Payment.Controls.Add(Me.Label38)
        Me.TabPage_Payment.Controls.Add(Me.TextBox_Payment_Date_Month)
        Me.TabPage_Payment.Controls.Add(Me.Label37)
        Me.TabPage_Payment.Controls.Add(Me.TextBox_Payment_Date_Day)
        Me.TabPage_Payment.Controls.Add(Me.Label36)
        Me.TabPage_Payment.Controls.Add(Me.TextBox_Payment_Recipient_Name)
        Me.TabPage_Payment.Controls.Add(Me.Label35)
        Me.TabPage_Payment.Controls.Add(Me.Label34)
        Me.TabPage_Payment.Controls.Add(Me.TextBox_Payment_Sender_Reference)
        Me.TabPage_Payment.Controls.Add(Me.Label33)
        Me.TabPage_Payment.Controls.Add(Me.Label32)
        Me.TabPage_Payment.Controls.Add(Me.TextBox_Payment_Currency)
        Me.TabPage_Payment.Controls.Add(Me.TextBox_Payment_Amount)
        Me.TabPage_Payment.Controls.Add(Me.Label29)
        Me.TabPage_Payment.Controls.Add(Me.TextBox_Payment_BIC)
        Me.TabPage_Payment.Controls.Add(Me.Label27)
        Me.TabPage_Payment.Controls.Add(Me.TextBox_Payment_IBAN)
        Me.TabPage_Payment.Controls.Add(Me.Label_Payment_IBAN)
        Me.TabPage_Payment.Controls.Add(Me.Label31)
        Me.TabPage_Payment.Controls.Add(Me.Label30)
        Me.TabPage_Payment.Location = New System.Drawing.Point(4, 40)
        Me.TabPage_Payment.Name = "TabPage_Payment"
        Me.TabPage_Payment.Size = New System.Drawing.Size(416, 187)
        Me.TabPage_Payment.TabIndex = 8
        Me.TabPage_Payment.Text = "Payment"
        Me.TabPage_Payment.UseVisualStyleBackColor = True
        '
        'Label_Payment_Info
        '
        Me.Label_Payment_Info.BackColor = System.Drawing.Color.Yellow
        Me.Label_Payment_Info.Location = New System.Drawing.Point(6, 7)
        Me.Label_Payment_Info.Name = "Label_Payment_Info"
        Me.Label_Payment_Info.Size = New System.Drawing.Size(388, 16)
        Me.Label_Payment_Info.TabIndex = 145
        Me.Label_Payment_Info.Text = "IMPORTANT: this QR code is supported only by modern smartphone"
        Me.Label_Payment_Info.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.SkyBlue
        Me.Label42.Location = New System.Drawing.Point(10, 342)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(378, 32)
        Me.Label42.TabIndex = 144
        Me.Label42.Text = "BOTTOM"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label42.Visible = False
        '
        'TextBox_Payment_Description
        '
        Me.TextBox_Payment_Description.Location = New System.Drawing.Point(111, 238)
        Me.TextBox_Payment_Description.MaxLength = 60
        Me.TextBox_Payment_Description.Name = "TextBox_Payment_Description"
        Me.TextBox_Payment_Description.Size = New System.Drawing.Size(271, 20)
        Me.TextBox_Payment_Description.TabIndex = 142
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.SkyBlue
        Me.Label41.Location = New System.Drawing.Point(6, 231)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(388, 32)
        Me.Label41.TabIndex = 143
        Me.Label41.Text = "Payment description"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Payment_Type
        '
        Me.TextBox_Payment_Type.Location = New System.Drawing.Point(83, 312)
        Me.TextBox_Payment_Type.MaxLength = 3
        Me.TextBox_Payment_Type.Name = "TextBox_Payment_Type"
        Me.TextBox_Payment_Type.Size = New System.Drawing.Size(30, 20)
        Me.TextBox_Payment_Type.TabIndex = 140
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.SkyBlue
        Me.Label40.Location = New System.Drawing.Point(6, 305)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(388, 32)
        Me.Label40.TabIndex = 141
        Me.Label40.Text = "Payment type"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.SkyBlue
        Me.Label39.Location = New System.Drawing.Point(270, 278)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(33, 13)
        Me.Label39.TabIndex = 139
        Me.Label39.Text = "(year)"
        '
        'TextBox_Payment_Date_Year
        '
        Me.TextBox_Payment_Date_Year.Location = New System.Drawing.Point(227, 275)
        Me.TextBox_Payment_Date_Year.MaxLength = 4
        Me.TextBox_Payment_Date_Year.Name = "TextBox_Payment_Date_Year"
        Me.TextBox_Payment_Date_Year.Size = New System.Drawing.Size(37, 20)
        Me.TextBox_Payment_Date_Year.TabIndex = 138
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.SkyBlue
        Me.Label38.Location = New System.Drawing.Point(173, 278)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(42, 13)
        Me.Label38.TabIndex = 137
        Me.Label38.Text = "(month)"
        '
        'TextBox_Payment_Date_Month
        '
        Me.TextBox_Payment_Date_Month.Location = New System.Drawing.Point(141, 275)
        Me.TextBox_Payment_Date_Month.MaxLength = 2
        Me.TextBox_Payment_Date_Month.Name = "TextBox_Payment_Date_Month"
        Me.TextBox_Payment_Date_Month.Size = New System.Drawing.Size(26, 20)
        Me.TextBox_Payment_Date_Month.TabIndex = 136
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.SkyBlue
        Me.Label37.Location = New System.Drawing.Point(98, 278)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(30, 13)
        Me.Label37.TabIndex = 135
        Me.Label37.Text = "(day)"
        '
        'TextBox_Payment_Date_Day
        '
        Me.TextBox_Payment_Date_Day.Location = New System.Drawing.Point(66, 275)
        Me.TextBox_Payment_Date_Day.MaxLength = 2
        Me.TextBox_Payment_Date_Day.Name = "TextBox_Payment_Date_Day"
        Me.TextBox_Payment_Date_Day.Size = New System.Drawing.Size(26, 20)
        Me.TextBox_Payment_Date_Day.TabIndex = 133
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.SkyBlue
        Me.Label36.Location = New System.Drawing.Point(6, 268)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(388, 32)
        Me.Label36.TabIndex = 134
        Me.Label36.Text = "Due date"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Payment_Recipient_Name
        '
        Me.TextBox_Payment_Recipient_Name.Location = New System.Drawing.Point(111, 201)
        Me.TextBox_Payment_Recipient_Name.MaxLength = 35
        Me.TextBox_Payment_Recipient_Name.Name = "TextBox_Payment_Recipient_Name"
        Me.TextBox_Payment_Recipient_Name.Size = New System.Drawing.Size(271, 20)
        Me.TextBox_Payment_Recipient_Name.TabIndex = 131
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.SkyBlue
        Me.Label35.Location = New System.Drawing.Point(6, 194)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(388, 32)
        Me.Label35.TabIndex = 132
        Me.Label35.Text = "Recipient's name"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.SkyBlue
        Me.Label34.Location = New System.Drawing.Point(236, 167)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(75, 13)
        Me.Label34.TabIndex = 130
        Me.Label34.Text = "(only numbers)"
        '
        'TextBox_Payment_Sender_Reference
        '
        Me.TextBox_Payment_Sender_Reference.Location = New System.Drawing.Point(111, 164)
        Me.TextBox_Payment_Sender_Reference.MaxLength = 16
        Me.TextBox_Payment_Sender_Reference.Name = "TextBox_Payment_Sender_Reference"
        Me.TextBox_Payment_Sender_Reference.Size = New System.Drawing.Size(119, 20)
        Me.TextBox_Payment_Sender_Reference.TabIndex = 128
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.SkyBlue
        Me.Label33.Location = New System.Drawing.Point(6, 157)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(388, 32)
        Me.Label33.TabIndex = 129
        Me.Label33.Text = "Sender's reference"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.SkyBlue
        Me.Label32.Location = New System.Drawing.Point(265, 130)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(102, 13)
        Me.Label32.TabIndex = 127
        Me.Label32.Text = "(3 chars - ISO 4217)"
        '
        'TextBox_Payment_Currency
        '
        Me.TextBox_Payment_Currency.Location = New System.Drawing.Point(220, 127)
        Me.TextBox_Payment_Currency.MaxLength = 3
        Me.TextBox_Payment_Currency.Name = "TextBox_Payment_Currency"
        Me.TextBox_Payment_Currency.Size = New System.Drawing.Size(39, 20)
        Me.TextBox_Payment_Currency.TabIndex = 125
        '
        'TextBox_Payment_Amount
        '
        Me.TextBox_Payment_Amount.Location = New System.Drawing.Point(66, 127)
        Me.TextBox_Payment_Amount.MaxLength = 10
        Me.TextBox_Payment_Amount.Name = "TextBox_Payment_Amount"
        Me.TextBox_Payment_Amount.Size = New System.Drawing.Size(86, 20)
        Me.TextBox_Payment_Amount.TabIndex = 123
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(9, 67)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(58, 13)
        Me.Label29.TabIndex = 122
        Me.Label29.Text = "Optional:"
        '
        'TextBox_Payment_BIC
        '
        Me.TextBox_Payment_BIC.Location = New System.Drawing.Point(66, 91)
        Me.TextBox_Payment_BIC.MaxLength = 11
        Me.TextBox_Payment_BIC.Name = "TextBox_Payment_BIC"
        Me.TextBox_Payment_BIC.Size = New System.Drawing.Size(86, 20)
        Me.TextBox_Payment_BIC.TabIndex = 120
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.SkyBlue
        Me.Label27.Location = New System.Drawing.Point(6, 84)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(388, 32)
        Me.Label27.TabIndex = 121
        Me.Label27.Text = "BIC"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Payment_IBAN
        '
        Me.TextBox_Payment_IBAN.Location = New System.Drawing.Point(66, 34)
        Me.TextBox_Payment_IBAN.MaxLength = 35
        Me.TextBox_Payment_IBAN.Name = "TextBox_Payment_IBAN"
        Me.TextBox_Payment_IBAN.Size = New System.Drawing.Size(248, 20)
        Me.TextBox_Payment_IBAN.TabIndex = 118
        '
        'Label_Payment_IBAN
        '
        Me.Label_Payment_IBAN.BackColor = System.Drawing.Color.SkyBlue
        Me.Label_Payment_IBAN.Location = New System.Drawing.Point(6, 27)
        Me.Label_Payment_IBAN.Name = "Label_Payment_IBAN"
        Me.Label_Payment_IBAN.Size = New System.Drawing.Size(388, 32)
        Me.Label_Payment_IBAN.TabIndex = 119
        Me.Label_Payment_IBAN.Text = "IBAN"
        Me.Label_Payment_IBAN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.SkyBlue
        Me.Label31.Location = New System.Drawing.Point(163, 120)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(231, 32)
        Me.Label31.TabIndex = 126
        Me.Label31.Text = "Currency"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.SkyBlue
        Me.Label30.Location = New System.Drawing.Point(6, 120)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(161, 32)
        Me.Label30.TabIndex = 124
        Me.Label30.Text = "Amount"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage_Options
        '
        Me.TabPage_Options.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TabPage_Options.Controls.Add(Me.Button_Proxy_Test)
        Me.TabPage_Options.Controls.Add(Me.Button_Options_Save)
        Me.TabPage_Options.Controls.Add(Me.TextBox_Proxy_Port)
        Me.TabPage_Options.Controls.Add(Me.Label_Options_Line)
        Me.TabPage_Options.Controls.Add(Me.Button_Ck_Ver)
        Me.TabPage_Options.Controls.Add(Me.TextBox_Proxy_Password)
        Me.TabPage_Options.Controls.Add(Me.CheckBox_Proxy)
        Me.TabPage_Options.Controls.Add(Me.Label4)
        Me.TabPage_Options.Controls.Add(Me.Label2)
        Me.TabPage_Options.Controls.Add(Me.TextBox_Proxy_User)
        Me.TabPage_Options.Controls.Add(Me.TextBox_Proxy_URL)
        Me.TabPage_Options.Controls.Add(Me.Label5)
        Me.TabPage_Options.Controls.Add(Me.Label3)
        Me.TabPage_Options.Location = New System.Drawing.Point(4, 40)
        Me.TabPage_Options.Name = "TabPage_Options"
        Me.TabPage_Options.Size = New System.Drawing.Size(416, 187)
        Me.TabPage_Options.TabIndex = 6
        Me.TabPage_Options.Text = "Options"
        Me.TabPage_Options.UseVisualStyleBackColor = True
        '
        'Button_Proxy_Test
        '
        Me.Button_Proxy_Test.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Proxy_Test.Location = New System.Drawing.Point(225, 90)
        Me.Button_Proxy_Test.Name = "Button_Proxy_Test"
        Me.Button_Proxy_Test.Size = New System.Drawing.Size(112, 28)
        Me.Button_Proxy_Test.TabIndex = 122
        Me.Button_Proxy_Test.Text = "Test proxy"
        Me.Button_Proxy_Test.UseVisualStyleBackColor = True
        '
        'Button_Options_Save
        '
        Me.Button_Options_Save.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Options_Save.Location = New System.Drawing.Point(67, 90)
        Me.Button_Options_Save.Name = "Button_Options_Save"
        Me.Button_Options_Save.Size = New System.Drawing.Size(112, 28)
        Me.Button_Options_Save.TabIndex = 121
        Me.Button_Options_Save.Text = "Save"
        Me.Button_Options_Save.UseVisualStyleBackColor = True
        '
        'TextBox_Proxy_Port
        '
        Me.TextBox_Proxy_Port.Location = New System.Drawing.Point(286, 34)
        Me.TextBox_Proxy_Port.Name = "TextBox_Proxy_Port"
        Me.TextBox_Proxy_Port.Size = New System.Drawing.Size(57, 20)
        Me.TextBox_Proxy_Port.TabIndex = 113
        '
        'Label_Options_Line
        '
        Me.Label_Options_Line.BackColor = System.Drawing.Color.Blue
        Me.Label_Options_Line.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_Options_Line.ForeColor = System.Drawing.Color.Blue
        Me.Label_Options_Line.Location = New System.Drawing.Point(3, 124)
        Me.Label_Options_Line.Name = "Label_Options_Line"
        Me.Label_Options_Line.Size = New System.Drawing.Size(410, 1)
        Me.Label_Options_Line.TabIndex = 120
        Me.Label_Options_Line.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button_Ck_Ver
        '
        Me.Button_Ck_Ver.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Ck_Ver.Location = New System.Drawing.Point(90, 130)
        Me.Button_Ck_Ver.Name = "Button_Ck_Ver"
        Me.Button_Ck_Ver.Size = New System.Drawing.Size(212, 21)
        Me.Button_Ck_Ver.TabIndex = 119
        Me.Button_Ck_Ver.Text = "Check for new versions"
        Me.Button_Ck_Ver.UseVisualStyleBackColor = True
        '
        'TextBox_Proxy_Password
        '
        Me.TextBox_Proxy_Password.Location = New System.Drawing.Point(286, 62)
        Me.TextBox_Proxy_Password.Name = "TextBox_Proxy_Password"
        Me.TextBox_Proxy_Password.Size = New System.Drawing.Size(114, 20)
        Me.TextBox_Proxy_Password.TabIndex = 117
        '
        'CheckBox_Proxy
        '
        Me.CheckBox_Proxy.AutoSize = True
        Me.CheckBox_Proxy.Location = New System.Drawing.Point(9, 10)
        Me.CheckBox_Proxy.Name = "CheckBox_Proxy"
        Me.CheckBox_Proxy.Size = New System.Drawing.Size(73, 17)
        Me.CheckBox_Proxy.TabIndex = 112
        Me.CheckBox_Proxy.Text = "Use proxy"
        Me.CheckBox_Proxy.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(222, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 32)
        Me.Label4.TabIndex = 118
        Me.Label4.Text = "Password"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(8, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 32)
        Me.Label2.TabIndex = 111
        Me.Label2.Text = "Proxy URL"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Proxy_User
        '
        Me.TextBox_Proxy_User.Location = New System.Drawing.Point(72, 62)
        Me.TextBox_Proxy_User.Name = "TextBox_Proxy_User"
        Me.TextBox_Proxy_User.Size = New System.Drawing.Size(137, 20)
        Me.TextBox_Proxy_User.TabIndex = 115
        '
        'TextBox_Proxy_URL
        '
        Me.TextBox_Proxy_URL.Location = New System.Drawing.Point(72, 34)
        Me.TextBox_Proxy_URL.Name = "TextBox_Proxy_URL"
        Me.TextBox_Proxy_URL.Size = New System.Drawing.Size(137, 20)
        Me.TextBox_Proxy_URL.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(8, 55)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 32)
        Me.Label5.TabIndex = 116
        Me.Label5.Text = "User"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(222, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 32)
        Me.Label3.TabIndex = 114
        Me.Label3.Text = "Proxy port"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Timer_AutoGenerate
        '
        '
        'Button_SaveFile
        '
        Me.Button_SaveFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_SaveFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_SaveFile.Location = New System.Drawing.Point(288, 248)
        Me.Button_SaveFile.Name = "Button_SaveFile"
        Me.Button_SaveFile.Size = New System.Drawing.Size(143, 27)
        Me.Button_SaveFile.TabIndex = 111
        Me.Button_SaveFile.Text = "Save to file"
        Me.Button_SaveFile.UseVisualStyleBackColor = True
        '
        'Button_ClipCopy
        '
        Me.Button_ClipCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_ClipCopy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ClipCopy.Location = New System.Drawing.Point(136, 248)
        Me.Button_ClipCopy.Name = "Button_ClipCopy"
        Me.Button_ClipCopy.Size = New System.Drawing.Size(143, 27)
        Me.Button_ClipCopy.TabIndex = 112
        Me.Button_ClipCopy.Text = "Copy to clipboard"
        Me.Button_ClipCopy.UseVisualStyleBackColor = True
        '
        'Label_Status
        '
        Me.Label_Status.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_Status.BackColor = System.Drawing.Color.Gold
        Me.Label_Status.Location = New System.Drawing.Point(7, 282)
        Me.Label_Status.Name = "Label_Status"
        Me.Label_Status.Size = New System.Drawing.Size(646, 18)
        Me.Label_Status.TabIndex = 113
        Me.Label_Status.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button_Donate
        '
        Me.Button_Donate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Donate.Location = New System.Drawing.Point(442, 6)
        Me.Button_Donate.Name = "Button_Donate"
        Me.Button_Donate.Size = New System.Drawing.Size(210, 23)
        Me.Button_Donate.TabIndex = 114
        Me.Button_Donate.Text = "Donate and register"
        Me.Button_Donate.UseVisualStyleBackColor = True
        '
        'ComboBox_RES
        '
        Me.ComboBox_RES.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox_RES.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_RES.FormattingEnabled = True
        Me.ComboBox_RES.Items.AddRange(New Object() {"200 px", "300 px", "400 px", "500 px"})
        Me.ComboBox_RES.Location = New System.Drawing.Point(540, 252)
        Me.ComboBox_RES.Name = "ComboBox_RES"
        Me.ComboBox_RES.Size = New System.Drawing.Size(113, 21)
        Me.ComboBox_RES.TabIndex = 115
        '
        'Label43
        '
        Me.Label43.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(441, 255)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(87, 13)
        Me.Label43.TabIndex = 123
        Me.Label43.Text = "Image resolution:"
        '
        'Form_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(662, 304)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.ComboBox_RES)
        Me.Controls.Add(Me.Button_Donate)
        Me.Controls.Add(Me.WebBrowser_Stats)
        Me.Controls.Add(Me.Label_Status)
        Me.Controls.Add(Me.Button_ClipCopy)
        Me.Controls.Add(Me.Button_SaveFile)
        Me.Controls.Add(Me.TabControl_QR)
        Me.Controls.Add(Me.Button_Generate)
        Me.Controls.Add(Me.PictureBox_QR)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(678, 342)
        Me.Name = "Form_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "My QR Code Generator"
        CType(Me.PictureBox_QR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl_QR.ResumeLayout(False)
        Me.TabPage_URL.ResumeLayout(False)
        Me.TabPage_URL.PerformLayout()
        Me.TabPage_FreeText.ResumeLayout(False)
        Me.TabPage_FreeText.PerformLayout()
        Me.TabPage_SMS.ResumeLayout(False)
        Me.TabPage_SMS.PerformLayout()
        Me.TabPage_Phone.ResumeLayout(False)
        Me.TabPage_Phone.PerformLayout()
        Me.TabPage_vCard.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage_EMail.ResumeLayout(False)
        Me.TabPage_EMail.PerformLayout()
        Me.TabPage_WiFi.ResumeLayout(False)
        Me.TabPage_WiFi.PerformLayout()
        Me.TabPage_Payment.ResumeLayout(False)
        Me.TabPage_Payment.PerformLayout()
        Me.TabPage_Options.ResumeLayout(False)
        Me.TabPage_Options.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer_Update As System.Windows.Forms.Timer
    Friend WithEvents Timer_Close As System.Windows.Forms.Timer
    Friend WithEvents WebBrowser_Stats As System.Windows.Forms.WebBrowser
    Friend WithEvents PictureBox_QR As System.Windows.Forms.PictureBox
    Friend WithEvents Button_Generate As System.Windows.Forms.Button
    Friend WithEvents TabControl_QR As System.Windows.Forms.TabControl
    Friend WithEvents TabPage_URL As System.Windows.Forms.TabPage
    Friend WithEvents TextBox_URL As System.Windows.Forms.TextBox
    Friend WithEvents TabPage_SMS As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer_AutoGenerate As System.Windows.Forms.Timer
    Friend WithEvents Button_SaveFile As System.Windows.Forms.Button
    Friend WithEvents Button_ClipCopy As System.Windows.Forms.Button
    Friend WithEvents TextBox_Proxy_URL As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Proxy_Password As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Proxy_User As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Proxy_Port As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CheckBox_Proxy As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage_FreeText As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_Phone As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_vCard As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_EMail As System.Windows.Forms.TabPage
    Friend WithEvents TextBox_SMS_Message As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox_SMS_Phone As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Phone As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TabPage_Options As System.Windows.Forms.TabPage
    Friend WithEvents Label_Status As System.Windows.Forms.Label
    Friend WithEvents TextBox_FreeText As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox_EMail As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox_vc_Name0 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox_vc_Name1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_vc_EMail As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox_vc_Organization As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TextBox_vc_Cellphone As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_vc_Phone As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox_vc_FAX As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBox_vc_Postcode As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBox_vc_Street As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBox_vc_City As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBox_vc_Country As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBox_vc_Region As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextBox_vc_URL As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label_Options_Line As System.Windows.Forms.Label
    Friend WithEvents Button_Ck_Ver As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog_PIC As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Button_Proxy_Test As System.Windows.Forms.Button
    Friend WithEvents Button_Options_Save As System.Windows.Forms.Button
    Friend WithEvents Button_Donate As System.Windows.Forms.Button
    Friend WithEvents TabPage_WiFi As System.Windows.Forms.TabPage
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TextBox_WiFi_Password As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TextBox_WiFi_SSID As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents RadioButton_WiFi_NO As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_WiFi_WEP As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_WiFi_WPA As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage_Payment As System.Windows.Forms.TabPage
    Friend WithEvents TextBox_Payment_BIC As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Payment_IBAN As System.Windows.Forms.TextBox
    Friend WithEvents Label_Payment_IBAN As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Payment_Currency As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Payment_Amount As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Payment_Sender_Reference As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Payment_Recipient_Name As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Payment_Date_Year As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Payment_Date_Month As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Payment_Date_Day As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Payment_Type As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Payment_Description As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_RES As System.Windows.Forms.ComboBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label_Payment_Info As System.Windows.Forms.Label

End Class
