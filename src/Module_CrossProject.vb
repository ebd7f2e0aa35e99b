''' <summary>
''' The author's cross-project code: program data, settings file, log, messages, encryption of
''' the stored proxy credentials, web access through the proxy, update check and donation check.
''' </summary>
Module Module_CrossProject

#Region "Generic CrossProject Variables"
    ''' <summary>
    ''' The program's web site, a reserved example domain. Its folder PRG_KEY_WebName holds the
    ''' data file, the stats page, the donation page and the licence check.
    ''' </summary>
    Public Const WEB_Site_URL As String = "http://www.example.com/"

    Public PRG_Exe As String = ""
    Public PRG_Path As String = ""
    Public PRG_Exit As Boolean = False
    Public PRG_Donate As Boolean = False
    ''' <summary>
    ''' "" not checked yet, "E" licence server not reachable or its address not known yet,
    ''' "N" refused, "Y" registered.
    ''' </summary>
    Public PRG_Donate_Last_State As String = ""
    Public GLB_Timer_CK_count As Integer = 0
    Public GLB_Timer_CK_onlyStats As Boolean = False
    Public WEB_Error_Proxy As Boolean = False
    ''' <summary>
    ''' Until WEB_InitProxy is called, web calls use the system's default proxy.
    ''' </summary>
    Public WEB_Proxy As IWebProxy = WebRequest.DefaultWebProxy
#End Region

#Region " PRG DATA / CONFIG / LOG "
    Public Sub Init_PRG_Data(ByVal exe_path As String)
        PRG_Exe = exe_path
        PRG_Path = Path.GetDirectoryName(exe_path)
        PRG_Title = PRG_Name & " v" & PRG_Version
    End Sub

    Private Function Config_File() As String
        Return Path.Combine(PRG_Path, PRG_KEY_WebName & ".cfg")
    End Function

    ''' <summary>
    ''' The settings file holds one key=value a line. A key never saved reads as cfg_default.
    ''' </summary>
    Public Function Config_Read(ByVal cfg_key As String, ByVal cfg_default As String, ByVal cfg_trim As Boolean) As String
        If File.Exists(Config_File) Then
            For Each cfg_line As String In File.ReadAllLines(Config_File)
                If cfg_line.StartsWith(cfg_key & "=") Then
                    Dim cfg_value As String = cfg_line.Substring(cfg_key.Length + 1)
                    If cfg_trim = True Then cfg_value = cfg_value.Trim
                    Return cfg_value
                End If
            Next
        End If
        Return cfg_default
    End Function

    ''' <summary>
    ''' Replaces the key's line, or appends it. Every caller passes "", False, True: the one
    ''' settings file, no log line, the value written at once.
    ''' </summary>
    Public Sub Config_Save(ByVal cfg_key As String, ByVal cfg_value As String, ByVal cfg_file As String, ByVal cfg_log As Boolean, ByVal cfg_write_now As Boolean)
        Try
            Dim cfg_lines As New List(Of String)
            If File.Exists(Config_File) Then cfg_lines.AddRange(File.ReadAllLines(Config_File))
            cfg_lines.RemoveAll(Function(cfg_line) cfg_line.StartsWith(cfg_key & "="))
            cfg_lines.Add(cfg_key & "=" & cfg_value)
            File.WriteAllLines(Config_File, cfg_lines)
        Catch ex As Exception
            Update_LOG("ERROR [Config_Save] [" & ex.Message & "]", True, "", False)
        End Try
    End Sub

    Public Function my_Get_Time(ByVal my_date As Date) As String
        Return my_date.ToString("yyyy-MM-dd HH:mm:ss")
    End Function

    ''' <summary>
    ''' Appends a timestamped line to the log file (log_file "" is the program's log) and shows it
    ''' when show_msg. No caller asks for log_console.
    ''' </summary>
    Public Sub Update_LOG(ByVal log_text As String, ByVal show_msg As Boolean, ByVal log_file As String, ByVal log_console As Boolean)
        Try
            If log_file = "" Then log_file = Path.Combine(PRG_Path, PRG_KEY_WebName & ".log")
            File.AppendAllText(log_file, my_Get_Time(Now) & " " & log_text & vbNewLine)
        Catch ex As Exception
        End Try

        If show_msg = True Then my_MsgBox(log_text, MessageBoxIcon.Error, False)
    End Sub

    Public Sub my_MsgBox(ByVal msg_text As String, ByVal msg_icon As MessageBoxIcon, ByVal log_it As Boolean)
        If log_it = True Then Update_LOG(msg_text, False, "", False)
        MessageBox.Show(msg_text, PRG_Title, MessageBoxButtons.OK, msg_icon)
    End Sub
#End Region

#Region " ENCRYPTION "
    ''' <summary>
    ''' AES with key_bytes, or CFG_PwdBytes as it stands when key_bytes is Nothing. The random IV
    ''' goes in front of the cipher text, all of it as Base64. "" stays "".
    ''' </summary>
    Public Function my_Encrypt(ByVal plain_text As String, ByVal key_bytes As Byte()) As String
        If plain_text = "" Then Return ""

        Using my_aes As Aes = Aes.Create()
            my_aes.Key = If(key_bytes, CFG_PwdBytes)
            Dim plain_bytes As Byte() = Encoding.UTF8.GetBytes(plain_text)
            Dim cipher_bytes As Byte() = my_aes.CreateEncryptor().TransformFinalBlock(plain_bytes, 0, plain_bytes.Length)
            Return Convert.ToBase64String(my_aes.IV.Concat(cipher_bytes).ToArray)
        End Using
    End Function

    Public Function my_Decrypt(ByVal cipher_text As String, ByVal key_bytes As Byte()) As String
        If cipher_text = "" Then Return ""

        Try
            Dim all_bytes As Byte() = Convert.FromBase64String(cipher_text)
            Using my_aes As Aes = Aes.Create()
                my_aes.Key = If(key_bytes, CFG_PwdBytes)
                my_aes.IV = all_bytes.Take(16).ToArray
                Return Encoding.UTF8.GetString(my_aes.CreateDecryptor().TransformFinalBlock(all_bytes, 16, all_bytes.Length - 16))
            End Using
        Catch ex As Exception
            Update_LOG("ERROR [my_Decrypt] [" & ex.Message & "]", False, "", False)
            Return ""
        End Try
    End Function
#End Region

#Region " WEB "
    ''' <summary>
    ''' proxy_address is "host:port" or "host"; "" is the system's default proxy.
    ''' </summary>
    Public Sub WEB_InitProxy(ByVal proxy_address As String, ByVal proxy_user As String, ByVal proxy_password As String)
        If proxy_address = "" Then
            WEB_Proxy = WebRequest.DefaultWebProxy
        Else
            Dim my_proxy As New WebProxy("http://" & proxy_address)
            If proxy_user <> "" Then my_proxy.Credentials = New NetworkCredential(proxy_user, proxy_password)
            WEB_Proxy = my_proxy
        End If
    End Sub

    ''' <summary>
    ''' Returns the body, or Nothing on failure with the error logged, and shown unless
    ''' quiet_mode. WEB_Error_Proxy and proxy_err tell whether the proxy refused the credentials
    ''' (HTTP 407). No caller saves to a work_dir, shows a progress bar, repeats the check or
    ''' uses a cache, so those arguments change nothing.
    ''' </summary>
    Public Function WEB_Download(ByVal web_url As String, ByVal work_dir As String, ByVal show_progressBar As Boolean, ByVal my_progress As ProgressBar, ByVal allow_ck_repeat As Boolean, ByVal quiet_mode As Boolean, ByRef stillWork As Boolean, ByRef proxy_err As Boolean, ByVal use_cache As Boolean) As Byte()
        WEB_Error_Proxy = False
        proxy_err = False

        Try
            Dim my_request As WebRequest = WebRequest.Create(web_url)
            my_request.Proxy = WEB_Proxy
            Using my_response As WebResponse = my_request.GetResponse(), my_data As New MemoryStream
                my_response.GetResponseStream().CopyTo(my_data)
                Return my_data.ToArray
            End Using
        Catch ex As Exception
            Dim web_ex As WebException = TryCast(ex, WebException)
            If web_ex IsNot Nothing AndAlso TypeOf web_ex.Response Is HttpWebResponse Then
                proxy_err = CType(web_ex.Response, HttpWebResponse).StatusCode = HttpStatusCode.ProxyAuthenticationRequired
            End If
            WEB_Error_Proxy = proxy_err

            Update_LOG("ERROR [WEB_Download] [" & web_url & "] [" & ex.Message & "]", Not quiet_mode, "", False)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' "" when check_url answers, "P" when the proxy refused, "E" for any other network error.
    ''' </summary>
    Public Function WEB_CheckURL(ByVal check_url As String, ByVal my_progress As ProgressBar) As String
        Dim stillWork As Boolean = False
        Dim proxy_err As Boolean = False

        If WEB_Download(check_url, "", False, my_progress, False, True, stillWork, proxy_err, False) IsNot Nothing Then Return ""
        If proxy_err = True Then Return "P"
        Return "E"
    End Function

    Private Function my_MD5(ByVal my_data As Byte()) As String
        Using my_hash As MD5 = MD5.Create()
            Return BitConverter.ToString(my_hash.ComputeHash(my_data)).Replace("-", "").ToLower
        End Using
    End Function
#End Region

#Region " UPDATES / STATS "
    Public Sub PRG_CheckUpdates(ByVal onlyStats As Boolean)
        GLB_Timer_CK_count = 0
        GLB_Timer_CK_onlyStats = onlyStats

        ' The first tick comes soon after start, the next ones every 30 seconds.
        Form_Main.Timer_Update.Interval = 2000
        Form_Main.Timer_Update.Enabled = True
    End Sub

    ''' <summary>
    ''' Downloads the data file from the program's web site: one key a line, the key followed by
    ''' its value. Nothing when the download failed.
    ''' </summary>
    Private Function WEB_Read_DataFile(ByVal quiet_mode As Boolean) As String()
        Dim stillWork As Boolean = False
        Dim proxy_err As Boolean = False

        Dim data_bytes As Byte() = WEB_Download(WEB_Site_URL & PRG_KEY_WebName & "/" & PRG_KEY_DataFile, "", False, Nothing, False, quiet_mode, stillWork, proxy_err, False)
        If data_bytes Is Nothing Then Return Nothing

        Return Encoding.UTF8.GetString(data_bytes).Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    Private Function WEB_Data_Value(ByVal data_lines As String(), ByVal data_key As String) As String
        For Each data_line As String In data_lines
            If data_line.StartsWith(data_key) Then Return data_line.Substring(data_key.Length).Trim
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Reads the data file, fills the licence addresses and the blacklist, and offers a newer
    ''' version. True when the data file was read.
    ''' </summary>
    Public Function WEB_CheckUpdate(ByVal quiet_mode As Boolean, ByVal my_progress As ProgressBar) As Boolean
        Dim data_lines As String() = WEB_Read_DataFile(quiet_mode)
        If data_lines Is Nothing Then Return False

        Dim lic_urls As String() = (WEB_Data_Value(data_lines, PRG_KEY_LIC_URL) & ";").Split(";"c)
        PRG_LIC_URL_Main = lic_urls(0).Trim
        PRG_LIC_URL_Mirror = lic_urls(1).Trim
        PRG_LIC_BlackList = WEB_Data_Value(data_lines, PRG_KEY_LIC_BlackList)

        Dim web_version As String = WEB_Data_Value(data_lines, PRG_KEY_Version)
        Dim is_newer As Boolean
        Try
            ' Compared as numbers: 1.10 is newer than 1.9.
            is_newer = New Version(web_version) > New Version(PRG_Version)
        Catch ex As Exception
            Update_LOG("ERROR [WEB_CheckUpdate] [version " & web_version & "] [" & ex.Message & "]", Not quiet_mode, "", False)
            Return False
        End Try

        If is_newer = False Then
            If quiet_mode = False Then my_MsgBox("You have the latest version (" & PRG_Version & ")", MessageBoxIcon.Information, False)
            Return True
        End If

        Dim upd_msg As String = "A new version is available: " & web_version & " (" & WEB_Data_Value(data_lines, PRG_KEY_UPD_DAT) & ")" & vbNewLine & vbNewLine & _
                                WEB_Data_Value(data_lines, PRG_KEY_UPD_NEW) & vbNewLine & vbNewLine & "Download and install it now?"
        If MessageBox.Show(upd_msg, PRG_Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return True

        Dim upd_url As String = WEB_Data_Value(data_lines, PRG_KEY_UPD_URL)
        Dim stillWork As Boolean = False
        Dim proxy_err As Boolean = False
        Dim upd_data As Byte() = WEB_Download(upd_url, "", False, my_progress, False, False, stillWork, proxy_err, False)
        If upd_data Is Nothing Then Return True

        If my_MD5(upd_data) <> WEB_Data_Value(data_lines, PRG_KEY_UPD_MD5).ToLower Then
            Update_LOG("ERROR [WEB_CheckUpdate] [the update " & upd_url & " has a wrong MD5, it is not started]", True, "", False)
            Return True
        End If

        Try
            Dim upd_file As String = Path.Combine(PRG_Path, Path.GetFileName(New Uri(upd_url).LocalPath))
            File.WriteAllBytes(upd_file, upd_data)
            ' Under Mono a file is started only with the execute permission.
            If Environment.OSVersion.Platform = PlatformID.Unix Then Process.Start("chmod", "+x """ & upd_file & """").WaitForExit()
            Process.Start(upd_file)
            Form_Main.Timer_Close.Enabled = True
        Catch ex As Exception
            Update_LOG("ERROR [WEB_CheckUpdate] [" & ex.Message & "]", True, "", False)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Compares the MD5 of the program's own file with the one the data file lists for
    ''' PRG_Version. No MD5 listed, or no connection, is only logged.
    ''' </summary>
    Public Sub WEB_Verify_MD5_EXE()
        Dim data_lines As String() = WEB_Read_DataFile(True)
        If data_lines Is Nothing Then Return

        Dim web_md5 As String = WEB_Data_Value(data_lines, PRG_KEY_MD5 & PRG_Version & ":|#").ToLower
        If web_md5 = "" Then
            Update_LOG("WARNING [WEB_Verify_MD5_EXE] [no MD5 listed for version " & PRG_Version & "]", False, "", False)
        ElseIf my_MD5(File.ReadAllBytes(PRG_Exe)) <> web_md5 Then
            my_MsgBox("WARNING: the program file " & PRG_Exe & " is damaged or modified, download it again from the web site!", MessageBoxIcon.Warning, True)
        End If
    End Sub

    Public Function WEB_Generate_Stats_URL() As String
        Return WEB_Site_URL & PRG_KEY_WebName & "/stats?prg=" & PRG_KEY_WebName & "&ver=" & PRG_Version & "&donate=" & If(PRG_Donate, "Y", "N")
    End Function
#End Region

#Region " DONATE "
    ''' <summary>
    ''' Asks the licence server, the main address then the mirror, whether the saved
    ''' registration is registered. Only this sets PRG_Donate.
    ''' </summary>
    Public Sub Donate_Check(ByVal donate_days As Integer)
        Dim donate_mail As String = Config_Read("donate_mail", "", True)
        Dim donate_state As String = "N"

        If donate_mail <> "" And Not PRG_LIC_BlackList.ToLower.Split(";"c).Contains(donate_mail.ToLower) Then
            donate_state = "E"
            For Each lic_url As String In {PRG_LIC_URL_Main, PRG_LIC_URL_Mirror}
                If lic_url = "" Then Continue For

                Dim stillWork As Boolean = False
                Dim proxy_err As Boolean = False
                Dim lic_answer As Byte() = WEB_Download(lic_url & "?mail=" & System.Web.HttpUtility.UrlEncode(donate_mail) & "&apikey=" & PRG_APIKEY & "&days=" & donate_days, "", False, Nothing, False, True, stillWork, proxy_err, False)
                If lic_answer IsNot Nothing Then
                    donate_state = If(Encoding.UTF8.GetString(lic_answer).Trim = "Y", "Y", "N")
                    Exit For
                End If
            Next
        End If

        PRG_Donate_Last_State = donate_state
        PRG_Donate = (donate_state = "Y")
    End Sub
#End Region

End Module
