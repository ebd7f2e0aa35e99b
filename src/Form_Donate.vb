''' <summary>
''' Lets the user register a donation. On load the window shows the saved donation e-mail. It can
''' open the program's donation page in the browser. On Register it saves the e-mail, runs
''' Donate_Check and reports the outcome read from PRG_Donate_Last_State.
''' </summary>
Public Class Form_Donate

#Region " EVENTS "
    Private Sub Form_Donate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = PRG_Title & " - Donate and register"
        ' Trimmed, and "" when the key was never saved, so a first visit shows an empty box.
        TextBox_Donate_EMail.Text = Config_Read("donate_mail", "", True)
    End Sub

    Private Sub Button_Donate_Web_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Donate_Web.Click
        Try
            ' The donation page sits in the program's folder on the web site, next to the data
            ' file and the stats page.
            Dim donate_url As String = WEB_Site_URL & PRG_KEY_WebName & "/donate"
            ' Mono opens no address handed to Process.Start alone: on Unix xdg-open hands it to the browser.
            If Environment.OSVersion.Platform = PlatformID.Unix Then
                Process.Start("xdg-open", donate_url)
            Else
                Process.Start(donate_url)
            End If
        Catch ex As Exception
            ' Only logged and shown; the window stays open.
            Update_LOG("ERROR [Button_Donate_Web_Click] [cannot open the donation page: " & ex.Message & "]", True, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the registration, asks the licence server and shows its answer. The main form is
    ''' updated only when the donation state changed.
    ''' </summary>
    Private Sub Button_Register_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Register.Click
        ' A blank or all-space address stops here, so nothing is saved and the server is not
        ' asked.
        If TextBox_Donate_EMail.Text.Trim = "" Then
            my_MsgBox("Insert the e-mail given with the donation", MessageBoxIcon.Warning, False)
            Return
        End If

        ' Must come before Donate_Check, which reads the address back from the settings file
        ' rather than from the text box.
        Config_Save("donate_mail", TextBox_Donate_EMail.Text.Trim, "", False, True)

        ' Kept so the main form is refreshed only when registration actually flipped.
        Dim old_donate As Boolean = PRG_Donate
        Donate_Check(PRG_Donate_Days)
        If old_donate <> PRG_Donate Then Form_Main.Donate_Set()

        If PRG_Donate_Last_State = "Y" Then
            my_MsgBox("Thank you, the program is registered!", MessageBoxIcon.Information, False)
        ElseIf PRG_Donate_Last_State = "N" Then
            my_MsgBox("Registration refused: no donation is known for " & TextBox_Donate_EMail.Text.Trim, MessageBoxIcon.Warning, False)
        Else
            ' Covers "E" and any other state, including no licence address known yet because the
            ' data file was not read.
            my_MsgBox("Cannot reach the licence server, retry later", MessageBoxIcon.Error, False)
        End If
    End Sub
#End Region

End Class
