''' <summary>
''' The jobs that go to the program's web site: the update check, the licence check and the
''' donation page.
''' </summary>
Public Class Web_Site_Tests
    Inherits UI_Test

    Private ReadOnly update_file As String = Path.Combine(PRG_Path, "myqrcodegenerator_update.sh")
    Private ReadOnly update_ran As String = Path.Combine(PRG_Path, "update_ran.txt")

    Public Sub New()
        File.Delete(update_file)
        File.Delete(update_ran)
        main_form.TabControl_QR.SelectedTab = main_form.TabPage_Options
    End Sub

    <Fact>
    Public Sub Check_Version_Reads_The_Data_File_And_Compares_Versions_As_Numbers()
        Try
            ' Set below the listed release so the question appears: compared as numbers, 1.9
            ' against 1.11 has minor 9 below 11, so 1.11 is newer, while a plain string comparison
            ' would rank "1.9" higher.
            PRG_Version = "1.9"
            Dim update_question As String = Assert.Single(Click(main_form.Button_Ck_Ver, DialogResult.No))
            Assert.Contains("1.11 (2026-12-01)", update_question)
            Assert.Contains("Stand-in release", update_question)
            ' The constructor blanked these three values, so equality shows the check read them
            ' from the served data file.
            Assert.Equal("http://www.example.com/myqrcodegenerator/lic", PRG_LIC_URL_Main)
            Assert.Equal("http://www.example.com/myqrcodegenerator/lic_mirror", PRG_LIC_URL_Mirror)
            Assert.Equal("blacklisted@example.com", PRG_LIC_BlackList)
            Assert.False(File.Exists(update_file))

            PRG_Version = "1.11"
            Assert.Equal("You have the latest version (1.11)", Assert.Single(Click(main_form.Button_Ck_Ver)))
        Finally
            ' The version is shared state that later tests in this process still read, so it is
            ' reset even when an assertion fails.
            PRG_Version = "1.10"
        End Try
    End Sub

    <Fact>
    Public Sub Check_Version_Downloads_Checks_And_Starts_The_Update()
        ' Answering Yes lets the check download the update script and start it.
        Assert.Single(Click(main_form.Button_Ck_Ver, DialogResult.Yes))

        ' The started update arms Timer_Close; it is switched off so the window stays open for the
        ' rest of the test.
        Assert.True(main_form.Timer_Close.Enabled)
        main_form.Timer_Close.Enabled = False
        ' The script runs as a separate process, so the test polls for the file it writes.
        Assert.True(Wait_For_File(update_ran))
    End Sub

    <Fact>
    Public Sub Donate_Check_Refuses_Without_Asking_Or_Says_E_Without_An_Address()
        ' No donate_mail is saved yet, so the check ends in state N.
        Donate_Check(PRG_Donate_Days)
        Assert.Equal("N", PRG_Donate_Last_State)

        ' With a mail saved but PRG_LIC_URL_Main still blank from the constructor, the check ends
        ' in state E.
        Config_Save("donate_mail", "donor@example.com", "", False, True)
        Donate_Check(PRG_Donate_Days)
        Assert.Equal("E", PRG_Donate_Last_State)

        PRG_LIC_BlackList = "other@example.com;DONOR@example.com"
        Donate_Check(PRG_Donate_Days)
        Assert.Equal("N", PRG_Donate_Last_State)
        Assert.False(PRG_Donate)
    End Sub

    <Fact>
    Public Sub Register_Is_Refused_By_The_Licence_Server()
        PRG_LIC_URL_Main = "http://www.example.com/myqrcodegenerator/lic"
        Dim donate_form As Form_Donate = My_QRCODE_Generator.My.MyProject.Forms.Form_Donate
        Click(main_form.Button_Donate)
        Assert.True(donate_form.Visible)

        ' An empty e-mail box is answered with a prompt.
        Assert.Equal("Insert the e-mail given with the donation", Assert.Single(Click(donate_form.Button_Register)))

        donate_form.TextBox_Donate_EMail.Text = "donor@example.com"
        Assert.StartsWith("Registration refused", Assert.Single(Click(donate_form.Button_Register)))
        Assert.Equal("N", PRG_Donate_Last_State)
        Assert.False(PRG_Donate)
        Assert.True(main_form.Button_Donate.Visible)
    End Sub

    <Fact>
    Public Sub Donate_Hands_The_Donation_Page_To_xdg_open()
        ' An xdg-open of the test's own, first on PATH, writes down the address it is given.
        Dim bin_dir As String = Path.Combine(Path.GetTempPath, "qr_xdg_open_bin")
        Dim opened_file As String = Path.Combine(bin_dir, "opened.txt")
        Directory.CreateDirectory(bin_dir)
        File.Delete(opened_file)
        ' A two-line shell script that writes its first argument to opened_file.
        File.WriteAllText(Path.Combine(bin_dir, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > """ & opened_file & """" & vbLf)
        Diagnostics.Process.Start("chmod", "+x """ & Path.Combine(bin_dir, "xdg-open") & """").WaitForExit()

        Dim old_path As String = Environment.GetEnvironmentVariable("PATH")
        ' ':' is the Unix PATH separator; prepending puts the fake xdg-open ahead of the system
        ' one.
        Environment.SetEnvironmentVariable("PATH", bin_dir & ":" & old_path)
        Try
            Click(main_form.Button_Donate)
            ' Empty means opening the page showed no message box.
            Assert.Empty(Click(My_QRCODE_Generator.My.MyProject.Forms.Form_Donate.Button_Donate_Web))
            Assert.True(Wait_For_File(opened_file))
            Assert.Equal("http://www.example.com/myqrcodegenerator/donate", File.ReadAllText(opened_file).Trim)
        Finally
            Environment.SetEnvironmentVariable("PATH", old_path)
        End Try
    End Sub

End Class

''' <summary>
''' The same site with wrong MD5s in the data file: for the update and for the program file.
''' </summary>
Public Class Wrong_MD5_Tests
    Inherits UI_Test

    Private Shared ReadOnly www_dir As String = Path.Combine(Path.GetTempPath, "qr_wrong_md5_www")
    Private Shared ReadOnly site_dir As String = Path.Combine(www_dir, "myqrcodegenerator")
    Private Shared ReadOnly served_dir As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "www", "myqrcodegenerator")

    Private Shared Function Wrong_MD5_Site() As String
        Directory.CreateDirectory(site_dir)
        For Each served_file As String In Directory.GetFiles(served_dir)
            File.Copy(served_file, Path.Combine(site_dir, Path.GetFileName(served_file)), True)
        Next
        Dim data_file As String = Path.Combine(site_dir, "myqrcodegenerator.txt")
        ' ${1} keeps the matched "upd.md5:|#" prefix and replaces the value after it; the appended
        ' line lists a different MD5 for the running version.
        File.WriteAllText(data_file, Text.RegularExpressions.Regex.Replace(File.ReadAllText(data_file), "(upd\.md5:\|#)\w+", "${1}00000000000000000000000000000000") & _
                                     PRG_KEY_MD5 & PRG_Version & ":|#00000000000000000000000000000000" & vbLf)
        Return www_dir
    End Function

    Public Sub New()
        MyBase.New(Wrong_MD5_Site())
    End Sub

    <Fact>
    Public Sub Check_Version_Starts_Nothing_When_The_MD5_Is_Wrong()
        Dim update_file As String = Path.Combine(PRG_Path, "myqrcodegenerator_update.sh")
        File.Delete(update_file)
        main_form.TabControl_QR.SelectedTab = main_form.TabPage_Options

        Dim dialog_texts As List(Of String) = Click(main_form.Button_Ck_Ver, DialogResult.Yes)

        ' First the update question, then the MD5 complaint.
        Assert.Equal(2, dialog_texts.Count)
        Assert.Contains("wrong MD5", dialog_texts(1))
        Assert.False(main_form.Timer_Close.Enabled)
        Assert.False(File.Exists(update_file))
    End Sub

    <Fact>
    Public Sub Opening_Warns_When_The_Program_File_Is_Not_The_Listed_MD5_And_Only_Logs_When_None_Is_Listed()
        ' The base constructor opened the window while the data file listed a mismatching MD5 for
        ' this version.
        Assert.Contains("damaged or modified", Assert.Single(open_texts))

        ' The default data file lists no MD5 for this version.
        File.Copy(Path.Combine(served_dir, "myqrcodegenerator.txt"), Path.Combine(site_dir, "myqrcodegenerator.txt"), True)
        Dim log_file As String = Path.Combine(PRG_Path, PRG_KEY_WebName & ".log")
        ' Only log text written after this point is checked.
        Dim log_length As Integer = File.ReadAllText(log_file).Length
        ' Setting the My.Forms entry to Nothing disposes the window, so the next access creates
        ' and opens a fresh one.
        My_QRCODE_Generator.My.MyProject.Forms.Form_Main = Nothing

        Dim new_form As Form_Main = My_QRCODE_Generator.My.MyProject.Forms.Form_Main
        Assert.Empty(Answer_Dialogs(AddressOf new_form.Show))
        ' As in the base constructor, the start-up update check is kept from asking during a later
        ' test.
        new_form.Timer_Update.Enabled = False
        Assert.Contains("no MD5 listed for version " & PRG_Version, File.ReadAllText(log_file).Substring(log_length))
    End Sub

End Class
