''' <summary>
''' Builds a QR code image from the fields of the active tab (URL, free text, SMS, phone, vCard,
''' e-mail, WiFi or payment), shows it, and lets the user copy it to the clipboard or save it as
''' PNG. On load the form restores proxy settings from config and starts the update and donation
''' checks. Generating turns the tab's fields into one payload string, URL-encodes it into a chart
''' request and downloads the image through WEB_Download, after WEB_InitProxy has set the proxy from
''' the form. Timer_Update shares the GLB_Timer_CK_* counters and PRG_Donate with Donate_Check and
''' Donate_Set, and the options page writes the proxy fields back in the form the load reads.
''' </summary>
Public Class Form_Main

#Region " EVENTS "

#Region " FORM MAIN LOAD "
    Private Sub Form_Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs first in the load, ahead of the config reads and the use of PRG_Title below.
        Init_PRG_Data(Application.ExecutablePath)


        ' color header
        TabPage_URL.BackColor = Color.LightBlue
        TabPage_SMS.BackColor = Color.LightBlue
        TabPage_Phone.BackColor = Color.LightBlue
        TabPage_vCard.BackColor = Color.LightBlue
        TabPage_FreeText.BackColor = Color.LightBlue
        TabPage_EMail.BackColor = Color.LightBlue
        TabPage_WiFi.BackColor = Color.LightBlue
        TabPage_Payment.BackColor = Color.LightBlue
        TabPage_Options.BackColor = Color.LightSteelBlue

        ' read proxy info
        TextBox_Proxy_URL.Text = Config_Read("proxy_url", "", True)
        TextBox_Proxy_Port.Text = Config_Read("proxy_port", "", True)
        ' Button_Options_Save_Click stores user and password through my_Encrypt with Nothing as
        ' second argument, so they are read back through my_Decrypt with the same argument.
        TextBox_Proxy_User.Text = my_Decrypt(Config_Read("proxy_user", "", True), Nothing)
        TextBox_Proxy_Password.Text = my_Decrypt(Config_Read("proxy_password", "", True), Nothing)
        ' Only the exact stored value "Y" checks the box; "N", an empty value or anything else
        ' leaves it as it is.
        If Config_Read("proxy", "", True) = "Y" Then CheckBox_Proxy.Checked = True


        ' The generate handler resets to index 0 whenever it forces the 200 px size, so the two
        ' agree only while the 200 entry is the first item.
        ComboBox_RES.SelectedIndex = 0

        Text = PRG_Title

        PRG_CheckUpdates(False)

        WEB_Verify_MD5_EXE()

        ' The update timer repeats this check later and compares PRG_Donate before and after it.
        Donate_Check(PRG_Donate_Days)


    End Sub
#End Region

#Region " Timer Update "
    ''' <summary>
    ''' Works in two phases on the shared GLB_Timer_CK_count: first it checks for updates on each
    ''' tick until WEB_CheckUpdate returns True or the count passes 10, then it sends the stats page
    ''' once and stops.
    ''' </summary>
    Private Sub Timer_Update_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Update.Tick
        Try
            ' Disabled for the length of the tick so no second tick starts during the network
            ' calls; every later tick comes 30000 ms, that is 30 seconds, apart.
            Timer_Update.Enabled = False
            Timer_Update.Interval = 30000

            Dim timer_on As Boolean = True

            GLB_Timer_CK_count += 1
            If GLB_Timer_CK_onlyStats = True Then

                ' The count keeps rising from the update phase, so if that phase ended by the
                ' limit at tick 11, the count is 12 on the next tick and the stats page is sent
                ' even when no network is reported.
                If My.Computer.Network.IsAvailable = True Or GLB_Timer_CK_count > 5 Then
                    timer_on = False
                    WebBrowser_Stats.Navigate(WEB_Generate_Stats_URL)
                    ' The donation state is checked again only when the last state is "E" or
                    ' empty, and the button is refreshed only if PRG_Donate changed.
                    If PRG_Donate_Last_State = "E" Or PRG_Donate_Last_State = "" Then
                        Dim old_donate As Boolean = PRG_Donate

                        Donate_Check(PRG_Donate_Days)

                        If old_donate <> PRG_Donate Then
                            Donate_Set()
                        End If
                    End If
                End If
            Else

                If WEB_CheckUpdate(True, Nothing) = True Then
                    GLB_Timer_CK_onlyStats = True
                Else
                    If GLB_Timer_CK_count > 10 Then
                        GLB_Timer_CK_onlyStats = True
                    End If
                End If

            End If

            ' False once the stats page has been sent, which stops the timer; an exception skips
            ' this line, so the timer also stays disabled after a logged error.
            Timer_Update.Enabled = timer_on
        Catch ex As Exception
            Update_LOG("ERROR [Timer_Update_Tick] [" & ex.Message & "]", False, "", False)
        End Try
    End Sub
#End Region

#Region " Timer Closing "
    Private Sub Timer_Close_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Close.Tick
        Try

            ' Set before Application.Exit so the flag is already True while the forms close.
            PRG_Exit = True

            Application.Exit()

        Catch ex As Exception

        End Try

    End Sub
#End Region

#End Region

#Region " SUBS/FUNCTIONS "

#Region " Donate "
    ''' <summary>
    ''' Called from the update timer whenever the donation check changes PRG_Donate.
    ''' </summary>
    Public Sub Donate_Set()
        ' Registered: the "Donate and register" button is no longer needed.
        Button_Donate.Visible = Not PRG_Donate
    End Sub

#End Region

    Private Sub Button_Generate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Generate.Click
        Dim my_image_data() As Byte
        Dim res_chunk() As String

        ' Only the first space-separated word is used as the pixel size: an item whose first word
        ' is 300 gives chs=300x300 in the chart request.
        Dim RES_string As String = ComboBox_RES.SelectedItem.ToString

        res_chunk = RES_string.Split(" ")

        ' Without donation any size other than 200 is forced back to 200, and generation then
        ' carries on at 200.
        If res_chunk(0) <> "200" And PRG_Donate = False Then
            res_chunk(0) = "200"
            ComboBox_RES.SelectedIndex = 0

            my_MsgBox("Sorry, the unregistered version can generate only a 200px image." & vbNewLine & vbNewLine & "Donate to generate images up to 500 px!", MessageBoxIcon.Warning, False)
        End If

        ' The 200 px image is shown centred at its own size; larger sizes are stretched to the
        ' picture box.
        If res_chunk(0) = "200" Then
            PictureBox_QR.SizeMode = PictureBoxSizeMode.CenterImage
        Else
            PictureBox_QR.SizeMode = PictureBoxSizeMode.StretchImage
        End If

        Button_Generate.Enabled = False
        Button_Generate.Text = "WAIT!"

        Label_Status.Text = "Generating QR Code"
        Label_Status.BackColor = Color.Yellow
        Label_Status.ForeColor = Color.Black

        ' Lets the "WAIT!" text and the yellow status paint before the download blocks the UI
        ' thread.
        Application.DoEvents()

        ' INIT PROXY
        If CheckBox_Proxy.Checked = True And TextBox_Proxy_URL.Text <> "" Then

            Dim proxy_port As String = TextBox_Proxy_Port.Text
            Dim proxy_url As String = TextBox_Proxy_URL.Text
            Dim proxy_user As String = TextBox_Proxy_User.Text
            Dim proxy_password As String = TextBox_Proxy_Password.Text

            If proxy_port <> "" Then proxy_url &= ":" & proxy_port

            WEB_InitProxy(proxy_url, proxy_user, proxy_password)
        Else
            WEB_InitProxy("", "", "")
        End If

        Dim my_txt As String = ""

        If TabControl_QR.SelectedTab Is TabPage_URL Then

            If Not (TextBox_URL.Text.ToUpper.StartsWith("HTTP://") Or TextBox_URL.Text.ToUpper.StartsWith("HTTPS://")) Then TextBox_URL.Text = "http://" & TextBox_URL.Text

            my_txt = TextBox_URL.Text

        ElseIf TabControl_QR.SelectedTab Is TabPage_FreeText Then

            my_txt = TextBox_FreeText.Text

        ElseIf TabControl_QR.SelectedTab Is TabPage_SMS Then

            ' Yields SMSTO:number:message, with a colon between the fields.
            my_txt = "SMSTO:" & TextBox_SMS_Phone.Text & ":" & TextBox_SMS_Message.Text

        ElseIf TabControl_QR.SelectedTab Is TabPage_Phone Then

            my_txt = "tel:" & TextBox_Phone.Text

        ElseIf TabControl_QR.SelectedTab Is TabPage_vCard Then

            ' Lines are joined with LF only; every property is written even when its box is empty,
            ' and ADR starts with two empty fields before street, city, region, postcode and
            ' country.
            my_txt = "BEGIN:VCARD" & vbLf & "VERSION:3.0" & vbLf & _
                        "N:" & TextBox_vc_Name0.Text & ";" & TextBox_vc_Name1.Text & vbLf & _
                        "ORG:" & TextBox_vc_Organization.Text & vbLf & _
                        "EMAIL;TYPE=INTERNET:" & TextBox_vc_EMail.Text & vbLf & _
                        "URL:" & TextBox_vc_URL.Text & vbLf & _
                        "TEL;TYPE=CELL:" & TextBox_vc_Cellphone.Text & vbLf & _
                        "TEL:" & TextBox_vc_Phone.Text & vbLf & _
                        "TEL;TYPE=FAX:" & TextBox_vc_FAX.Text & vbLf & _
                        "ADR;HOME:;;" & TextBox_vc_Street.Text & ";" & TextBox_vc_City.Text & ";" & TextBox_vc_Region.Text & ";" & TextBox_vc_Postcode.Text & ";" & TextBox_vc_Country.Text & vbLf & _
                        "END:VCARD"

        ElseIf TabControl_QR.SelectedTab Is TabPage_EMail Then

            my_txt = "MAILTO:" & TextBox_EMail.Text

        ElseIf TabControl_QR.SelectedTab Is TabPage_WiFi Then

            Dim my_encr As String = ""

            ' With neither radio button checked the T: value stays empty.
            If RadioButton_WiFi_WPA.Checked = True Then
                my_encr = "WPA"
            ElseIf RadioButton_WiFi_WEP.Checked = True Then
                my_encr = "WEP"
            Else
                my_encr = ""
            End If

            ' \ ; , : are special in the WiFi code and get a "\" before them.
            Dim my_escape = Function(ByVal my_value As String) my_value.Replace("\", "\\").Replace(";", "\;").Replace(",", "\,").Replace(":", "\:")

            my_txt = "WIFI:T:" & my_encr & ";S:" & my_escape(TextBox_WiFi_SSID.Text) & ";P:" & my_escape(TextBox_WiFi_Password.Text) & ";;"

        ElseIf TabControl_QR.SelectedTab Is TabPage_Payment Then

            ' IBAN is the only required payment field; an empty IBAN jumps to generate_ready,
            ' leaving the current image and status as they were.
            If TextBox_Payment_IBAN.Text = "" Then
                my_MsgBox("Insert the IBAN", MessageBoxIcon.Warning, False)
                GoTo generate_ready
            End If

            ' verify if dot or comma: a comma after the last dot is the decimal point, and the dots before it are thousands
            If TextBox_Payment_Amount.Text.LastIndexOf(",") > TextBox_Payment_Amount.Text.LastIndexOf(".") Then
                TextBox_Payment_Amount.Text = TextBox_Payment_Amount.Text.Replace(".", "").Replace(",", ".")
            End If
            ' clean txt for qr info
            TextBox_Payment_Amount.Text = TextBox_Payment_Amount.Text.Replace("*", "").Replace(",", "")

            TextBox_Payment_BIC.Text = TextBox_Payment_BIC.Text.Replace("*", "")
            TextBox_Payment_Currency.Text = TextBox_Payment_Currency.Text.Replace("*", "")
            TextBox_Payment_Date_Day.Text = TextBox_Payment_Date_Day.Text.Replace("*", "")
            TextBox_Payment_Date_Month.Text = TextBox_Payment_Date_Month.Text.Replace("*", "")
            TextBox_Payment_Date_Year.Text = TextBox_Payment_Date_Year.Text.Replace("*", "")
            TextBox_Payment_Description.Text = TextBox_Payment_Description.Text.Replace("*", "")
            TextBox_Payment_IBAN.Text = TextBox_Payment_IBAN.Text.Replace("*", "")
            TextBox_Payment_Recipient_Name.Text = TextBox_Payment_Recipient_Name.Text.Replace("*", "")
            TextBox_Payment_Sender_Reference.Text = TextBox_Payment_Sender_Reference.Text.Replace("*", "")
            TextBox_Payment_Type.Text = TextBox_Payment_Type.Text.Replace("*", "")

            ' generate qr date
            my_txt = "SPD*1.0*ACC:" & TextBox_Payment_IBAN.Text

            ' The BIC, when given, is joined to the IBAN with "+" inside the ACC field.
            If TextBox_Payment_BIC.Text <> "" Then my_txt &= "+" & TextBox_Payment_BIC.Text

            my_txt &= "*"

            ' Each later field is added as KEY:value* only when its box is not empty.
            If TextBox_Payment_Amount.Text <> "" Then my_txt &= "AM:" & TextBox_Payment_Amount.Text & "*"

            If TextBox_Payment_Currency.Text <> "" Then my_txt &= "CC:" & TextBox_Payment_Currency.Text & "*"

            If TextBox_Payment_Sender_Reference.Text <> "" Then my_txt &= "RF:" & TextBox_Payment_Sender_Reference.Text & "*"

            If TextBox_Payment_Recipient_Name.Text <> "" Then my_txt &= "RN:" & TextBox_Payment_Recipient_Name.Text & "*"

            ' Added only when the day is filled; year, month and day are zero-padded to 4, 2 and 2
            ' digits, so a one-digit day or month gets a leading zero.
            If TextBox_Payment_Date_Day.Text <> "" Then my_txt &= "DT:" & TextBox_Payment_Date_Year.Text.PadLeft(4, "0") & TextBox_Payment_Date_Month.Text.PadLeft(2, "0") & TextBox_Payment_Date_Day.Text.PadLeft(2, "0") & "*"

            If TextBox_Payment_Type.Text <> "" Then my_txt &= "PT:" & TextBox_Payment_Type.Text & "*"

            If TextBox_Payment_Description.Text <> "" Then my_txt &= "MSG:" & TextBox_Payment_Description.Text & "*"
        End If


        ' Build the Google chart URL from the selected size and the text defined above
        Dim google_URL As String = "http://chart.apis.google.com/chart?chs=" & res_chunk(0) & "x" & res_chunk(0) & "&cht=qr&chld=|1&chl=" & System.Web.HttpUtility.UrlEncode(my_txt)

        Dim work_dir As String = ""
        Dim show_progressBar As Boolean = False
        Dim my_progress As System.Windows.Forms.ProgressBar = Nothing
        Dim allow_ck_repeat As Boolean = False
        Dim quiet_mode As Boolean = False

        Dim stillWork As Boolean = False
        Dim proxy_err As Boolean = False

        ' Returns the image bytes, or Nothing when the download failed.
        my_image_data = WEB_Download(google_URL, work_dir, show_progressBar, my_progress, allow_ck_repeat, quiet_mode, stillWork, proxy_err, False)

        If Not my_image_data Is Nothing Then
            Dim memstream As New MemoryStream(my_image_data)
            PictureBox_QR.Image = Image.FromStream(memstream)
            Label_Status.Text = "QR Code generated - " & my_Get_Time(Now)
            Label_Status.BackColor = Color.Gold
        Else
            Label_Status.BackColor = Color.OrangeRed
            Label_Status.ForeColor = Color.White
            ' WEB_Error_Proxy is read only after the download, to choose between the proxy message
            ' and the general one.
            If WEB_Error_Proxy = True Then
                Label_Status.Text = "ERROR: you are behing a proxy, configure it in the options"
            Else
                Label_Status.Text = "ERROR: cannot connect to internet, verify the log"
            End If

            ' Cleared so that after a failed request no earlier code stays on screen.
            PictureBox_QR.Image = Nothing
        End If

' Reached either after the download or from the missing-IBAN check, and both paths restore the
' button.
generate_ready:

        Button_Generate.Text = "Generate"
        Button_Generate.Enabled = True
    End Sub

#Region " COPY TO CLIPBOARD "
    ''' <summary>
    ''' Tries Clipboard.SetImage again every 200 ms for up to 10 seconds, because the call throws
    ''' while the clipboard is held by another process.
    ''' </summary>
    Private Sub Button_ClipCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ClipCopy.Click
        Try

            Label_Status.Text = "Copying to clipboard..."
            Button_ClipCopy.Enabled = False

            Dim my_time_out As DateTime = Now.AddSeconds(10)

            Do
                Try
                    Clipboard.SetImage(PictureBox_QR.Image)
                    Label_Status.Text = "Image copied"
                    Exit Do
                Catch ex As Exception
                End Try

                ' The deadline is checked only after a failed attempt, so at least one attempt is
                ' always made.
                If my_time_out < Now Then
                    Label_Status.Text = "ERROR: cannot copy image to clipboard"
                    my_MsgBox("ERROR: cannot copy image to clipboard, please retry", MessageBoxIcon.Error, False)
                    Exit Do
                End If

                ' The wait runs on the UI thread, so the form does not respond while retrying.
                Threading.Thread.Sleep(200)
            Loop

        Catch ex As Exception

        End Try

        Button_ClipCopy.Enabled = True

    End Sub
#End Region

#Region " SAVE TO FILE "
    Private Sub Button_SaveFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SaveFile.Click

        SaveFileDialog_PIC.Title = "Save QR image"
        SaveFileDialog_PIC.DefaultExt = "png" ' Set the default extension
        SaveFileDialog_PIC.Filter = "PNG files (*.png)|*.png" ' define only png files selectable
        Try
            Dim file_name As String = ""

            Dim result As DialogResult = SaveFileDialog_PIC.ShowDialog()
            If result = Windows.Forms.DialogResult.OK Then
                file_name = SaveFileDialog_PIC.FileName

                ' With no image generated, Image is Nothing and this call throws, which the catch
                ' logs.
                PictureBox_QR.Image.Save(file_name, System.Drawing.Imaging.ImageFormat.Png)
                Label_Status.Text = "Image saved to " & file_name
            Else
                ' A cancelled dialog clears the status text.
                Label_Status.Text = ""
            End If

        Catch ex As Exception
            Update_LOG("ERROR [Save_QR_Image] [" & ex.Message & "]", False, "", False)
            Label_Status.Text = "Error saving image, verify the log"
        End Try

    End Sub
#End Region

#Region " CK NEW VERSION "
    Private Sub Button_Ck_Ver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Ck_Ver.Click
        WEB_CheckUpdate(False, Nothing)
    End Sub
#End Region

#Region " OPTIONS "
    Private Sub Button_Options_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Options_Save.Click

        If CheckBox_Proxy.Checked = True Then
            ' Stored as "Y" or "N"; the load checks only for "Y".
            Config_Save("proxy", "Y", "", False, True)
        Else
            Config_Save("proxy", "N", "", False, True)
        End If

        Config_Save("proxy_url", TextBox_Proxy_URL.Text, "", False, True)
        Config_Save("proxy_port", TextBox_Proxy_Port.Text, "", False, True)
        Config_Save("proxy_user", my_Encrypt(TextBox_Proxy_User.Text, Nothing), "", False, True)
        Config_Save("proxy_password", my_Encrypt(TextBox_Proxy_Password.Text, Nothing), "", False, True)

    End Sub

#Region " TEST PROXY "
    Private Sub Button_Proxy_Test_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Proxy_Test.Click
        If TextBox_Proxy_URL.Text = "" Then
            my_MsgBox("Insert the proxy url", MessageBoxIcon.Warning, False)
            Return
        End If

        ' An empty port defaults to 80 and is written back into the box.
        If TextBox_Proxy_Port.Text = "" Then TextBox_Proxy_Port.Text = "80"

        ' The generate handler sets the proxy from the form again each time, so this setting lasts
        ' only until the next generate.
        WEB_InitProxy(TextBox_Proxy_URL.Text & ":" & TextBox_Proxy_Port.Text, TextBox_Proxy_User.Text, TextBox_Proxy_Password.Text)

        Dim test_url As String = "http://www.google.com"

        Dim ck_error As String
        ck_error = WEB_CheckURL(test_url, Nothing)
        ' An empty result from WEB_CheckURL is treated as success and "P" as a proxy failure; any
        ' other value counts as a general network error.
        If ck_error = "" Then
            my_MsgBox("Proxy test successful", MessageBoxIcon.Information, False)
        ElseIf ck_error = "P" Then
            my_MsgBox("Proxy test failed, verify url / user / password", MessageBoxIcon.Warning, False)
        Else
            my_MsgBox("Cannot test proxy, general network error, retry of check your firewall", MessageBoxIcon.Error, False)
        End If

    End Sub
#End Region

#End Region

#Region " DONATE "
    Private Sub Button_Donate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Donate.Click
        ' Shown without blocking the main form.
        Form_Donate.Show()
    End Sub
#End Region

#End Region

End Class
