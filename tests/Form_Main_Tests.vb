''' <summary>
''' Drives the main window through UI_Test's main_form and Click, checking the text each kind of QR
''' content encodes by decoding the drawn image. It also checks that an unregistered size request,
''' an empty IBAN and refused proxy credentials each end in the expected message. Saving, copying
''' and the stored options are covered too. The proxy cases rely on the proxy answering 407 when the
''' password differs from the one it was started with.
''' </summary>
Public Class Form_Main_Tests
    Inherits UI_Test

    ''' <summary>
    ''' Generates through the chart stand-in and reads the text back from the image it drew.
    ''' </summary>
    Private Function Generate_And_Decode(ByVal my_tab As TabPage) As String
        main_form.TabControl_QR.SelectedTab = my_tab
        ' Empty means no dialog appeared, so a generation error cannot pass unnoticed as a missing
        ' image.
        Assert.Empty(Click(main_form.Button_Generate))
        ' ZXing reads the text back from the bitmap in the picture box, so the assertion covers
        ' the encoding and the drawing together.
        Return New ZXing.BarcodeReader().Decode(CType(main_form.PictureBox_QR.Image, Bitmap)).Text
    End Function

    <Fact>
    Public Sub Generate_Encodes_The_Text_Of_Each_Kind()
        main_form.TextBox_URL.Text = "example.org/qr"
        Assert.Equal("http://example.org/qr", Generate_And_Decode(main_form.TabPage_URL))
        Assert.StartsWith("QR Code generated", main_form.Label_Status.Text)

        main_form.TextBox_vc_Name0.Text = "Doe"
        main_form.TextBox_vc_Name1.Text = "John"
        main_form.TextBox_vc_Street.Text = "Main St 1"
        main_form.TextBox_vc_City.Text = "Springfield"
        ' Every vCard field is written even when empty, so the expected text holds the empty ORG,
        ' EMAIL, URL and TEL lines.
        Assert.Equal("BEGIN:VCARD" & vbLf & "VERSION:3.0" & vbLf & "N:Doe;John" & vbLf & "ORG:" & vbLf & "EMAIL;TYPE=INTERNET:" & vbLf & "URL:" & vbLf & _
                     "TEL;TYPE=CELL:" & vbLf & "TEL:" & vbLf & "TEL;TYPE=FAX:" & vbLf & "ADR;HOME:;;Main St 1;Springfield;;;" & vbLf & "END:VCARD",
                     Generate_And_Decode(main_form.TabPage_vCard))

        main_form.TextBox_WiFi_SSID.Text = "HomeNet"
        main_form.TextBox_WiFi_Password.Text = "pass word"
        main_form.RadioButton_WiFi_WEP.Checked = True
        Assert.Equal("WIFI:T:WEP;S:HomeNet;P:pass word;;", Generate_And_Decode(main_form.TabPage_WiFi))
        main_form.TextBox_WiFi_SSID.Text = "Cafe;Bar"
        main_form.TextBox_WiFi_Password.Text = "a:b,c\d"
        ' Semicolon, colon, comma and backslash in the SSID or password are escaped with a
        ' backslash, so "Cafe;Bar" becomes "Cafe\;Bar".
        Assert.Equal("WIFI:T:WEP;S:Cafe\;Bar;P:a\:b\,c\\d;;", Generate_And_Decode(main_form.TabPage_WiFi))

        main_form.TextBox_Payment_IBAN.Text = "CZ5855000000001265098001"
        main_form.TextBox_Payment_BIC.Text = "RZBCCZPP"
        main_form.TextBox_Payment_Amount.Text = "12,50"
        main_form.TextBox_Payment_Currency.Text = "CZK"
        main_form.TextBox_Payment_Date_Day.Text = "7"
        main_form.TextBox_Payment_Date_Month.Text = "3"
        main_form.TextBox_Payment_Date_Year.Text = "2026"
        ' The decimal comma becomes a point ("12,50" gives 12.50), and day 7 and month 3 come out
        ' padded to two digits.
        Assert.Equal("SPD*1.0*ACC:CZ5855000000001265098001+RZBCCZPP*AM:12.50*CC:CZK*DT:20260307*", Generate_And_Decode(main_form.TabPage_Payment))
        main_form.TextBox_Payment_Amount.Text = "1.234,56"
        ' The thousands point is dropped before the comma is turned into a point: "1.234,56" gives
        ' 1234.56.
        Assert.Equal("SPD*1.0*ACC:CZ5855000000001265098001+RZBCCZPP*AM:1234.56*CC:CZK*DT:20260307*", Generate_And_Decode(main_form.TabPage_Payment))
    End Sub

    <Fact>
    Public Sub Generate_Without_Registration_Refuses_300px_And_Draws_200px()
        main_form.TextBox_URL.Text = "http://example.org"
        ' Index 1 is the larger size, which an unregistered program does not allow.
        main_form.ComboBox_RES.SelectedIndex = 1

        Dim dialog_texts As List(Of String) = Click(main_form.Button_Generate)

        Assert.Contains("only a 200px image", Assert.Single(dialog_texts))
        ' The refusal resets the size choice to the first entry, and the 200px image is still
        ' drawn.
        Assert.Equal(0, main_form.ComboBox_RES.SelectedIndex)
        Assert.Equal(200, main_form.PictureBox_QR.Image.Width)
    End Sub

    <Fact>
    Public Sub Generate_Payment_Without_IBAN_Is_Refused()
        main_form.TabControl_QR.SelectedTab = main_form.TabPage_Payment

        Assert.Equal("Insert the IBAN", Assert.Single(Click(main_form.Button_Generate)))
        ' After the refusal the button is left usable with its normal caption.
        Assert.True(main_form.Button_Generate.Enabled)
        Assert.Equal("Generate", main_form.Button_Generate.Text)
    End Sub

    <Fact>
    Public Sub Generate_Through_A_Proxy_That_Refuses_The_Credentials_Shows_The_Proxy_Error()
        main_form.TextBox_URL.Text = "http://example.org"
        ' A password the proxy does not accept makes it answer 407, which WEB_Download records in
        ' WEB_Error_Proxy.
        main_form.TextBox_Proxy_Password.Text = "wrong"

        Click(main_form.Button_Generate)

        Assert.True(WEB_Error_Proxy)
        Assert.Equal("ERROR: you are behing a proxy, configure it in the options", main_form.Label_Status.Text)
        ' No image is set when the download fails.
        Assert.Null(main_form.PictureBox_QR.Image)
    End Sub

    <Fact>
    Public Sub Save_To_File_Writes_A_PNG()
        main_form.TextBox_URL.Text = "http://example.org"
        Click(main_form.Button_Generate)
        Dim png_file As String = Path.Combine(Path.GetTempPath, "qr_save_test.png")
        ' Deleted first, so a file left over from an earlier run cannot make the test pass.
        File.Delete(png_file)

        main_form.SaveFileDialog_PIC.FileName = png_file
        Click(main_form.Button_SaveFile)

        Using saved_image As Image = Image.FromFile(png_file)
            Assert.Equal(Imaging.ImageFormat.Png, saved_image.RawFormat)
            Assert.Equal(200, saved_image.Width)
        End Using
        File.Delete(png_file)
    End Sub

    <Fact>
    Public Sub Copy_To_Clipboard_Puts_The_Image_There()
        main_form.TextBox_URL.Text = "http://example.org"
        Click(main_form.Button_Generate)

        ' Cleared first, so ContainsImage proves that the copy put the image there.
        Clipboard.Clear()
        Click(main_form.Button_ClipCopy)
        Assert.True(Clipboard.ContainsImage())
        Assert.Equal("Image copied", main_form.Label_Status.Text)
    End Sub

    <Fact>
    Public Sub Test_Proxy_Tells_Right_From_Wrong_Credentials()
        main_form.TabControl_QR.SelectedTab = main_form.TabPage_Options
        Assert.Equal("Proxy test successful", Assert.Single(Click(main_form.Button_Proxy_Test)))

        main_form.TextBox_Proxy_Password.Text = "wrong"
        ' With the wrong password the check ends as "P" (proxy refused) rather than success.
        Assert.Equal("Proxy test failed, verify url / user / password", Assert.Single(Click(main_form.Button_Proxy_Test)))
    End Sub

    <Fact>
    Public Sub Options_Saved_Are_Read_Back_Decrypted_By_A_New_Window()
        main_form.TabControl_QR.SelectedTab = main_form.TabPage_Options
        main_form.TextBox_Proxy_URL.Text = "proxy.example.com"
        main_form.TextBox_Proxy_Port.Text = "3128"
        main_form.TextBox_Proxy_User.Text = "qr-user"
        main_form.TextBox_Proxy_Password.Text = "qr-password"
        Click(main_form.Button_Options_Save)
        ' Clearing the default instance makes the next access to My.Forms.Form_Main build a new
        ' window, which must read the options from the settings file.
        My_QRCODE_Generator.My.MyProject.Forms.Form_Main = Nothing

        Dim saved_settings As String = File.ReadAllText(Path.Combine(PRG_Path, PRG_KEY_WebName & ".cfg"))
        ' The proxy user and password are stored only in encrypted form.
        Assert.DoesNotContain("qr-password", saved_settings)
        Assert.DoesNotContain("qr-user", saved_settings)

        Dim new_form As Form_Main = My_QRCODE_Generator.My.MyProject.Forms.Form_Main
        new_form.Show()
        ' Turned off after Show so no timed update check runs while the fields are checked.
        new_form.Timer_Update.Enabled = False
        Assert.True(new_form.CheckBox_Proxy.Checked)
        Assert.Equal("proxy.example.com", new_form.TextBox_Proxy_URL.Text)
        Assert.Equal("3128", new_form.TextBox_Proxy_Port.Text)
        Assert.Equal("qr-user", new_form.TextBox_Proxy_User.Text)
        Assert.Equal("qr-password", new_form.TextBox_Proxy_Password.Text)
    End Sub

End Class
