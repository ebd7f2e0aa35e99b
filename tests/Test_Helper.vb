<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test starts the web stand-in on a free port (proxy user "qr", password "secret"), points
''' the program at it and opens the main window through My.Forms, as the program does (open_texts:
''' the message boxes it shows while opening). The settings file is removed first, and the windows
''' are closed after the test.
''' </summary>
Public MustInherit Class UI_Test
    Implements IDisposable

    Protected ReadOnly stand_in As WebStandIn.Web_StandIn
    Protected ReadOnly main_form As Form_Main
    Protected ReadOnly open_texts As List(Of String)

    Public Sub New()
        Me.New(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "www"))
    End Sub

    Protected Sub New(ByVal www_dir As String)
        Init_PRG_Data(Application.ExecutablePath)
        File.Delete(Path.Combine(PRG_Path, PRG_KEY_WebName & ".cfg"))
        PRG_LIC_URL_Main = ""
        PRG_LIC_URL_Mirror = ""
        PRG_LIC_BlackList = ""

        stand_in = New WebStandIn.Web_StandIn(0, www_dir, "qr", "secret")
        WEB_InitProxy("127.0.0.1:" & stand_in.Port, "qr", "secret")

        main_form = My_QRCODE_Generator.My.MyProject.Forms.Form_Main
        open_texts = Answer_Dialogs(AddressOf main_form.Show)
        ' The update check at start would open its question during a later test.
        main_form.Timer_Update.Enabled = False

        main_form.CheckBox_Proxy.Checked = True
        main_form.TextBox_Proxy_URL.Text = "127.0.0.1"
        main_form.TextBox_Proxy_Port.Text = stand_in.Port.ToString
        main_form.TextBox_Proxy_User.Text = "qr"
        main_form.TextBox_Proxy_Password.Text = "secret"
    End Sub

    ''' <summary>
    ''' Clicks my_button and answers each modal dialog it opens: a message box with my_answer
    ''' (its text is returned), the save dialog with its own accept button.
    ''' </summary>
    Protected Function Click(ByVal my_button As Button, Optional ByVal my_answer As DialogResult = DialogResult.OK) As List(Of String)
        Return Answer_Dialogs(AddressOf my_button.PerformClick, my_answer)
    End Function

    ''' <summary>
    ''' Runs my_action and answers each modal dialog it opens, as Click does.
    ''' </summary>
    Protected Function Answer_Dialogs(ByVal my_action As Action, Optional ByVal my_answer As DialogResult = DialogResult.OK) As List(Of String)
        Dim dialog_texts As New List(Of String)

        Using dialog_timer As New Timer With {.Interval = 100}
            AddHandler dialog_timer.Tick, Sub()
                                              For Each open_form As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal And f.DialogResult = DialogResult.None).ToList
                                                  ' Mono's message box keeps its text in this field.
                                                  Dim msg_field = open_form.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                                  If msg_field Is Nothing Then
                                                      CType(open_form.AcceptButton, Button).PerformClick()
                                                  Else
                                                      dialog_texts.Add(msg_field.GetValue(open_form))
                                                      open_form.DialogResult = my_answer
                                                  End If
                                              Next
                                          End Sub
            dialog_timer.Start()
            my_action()
        End Using

        Return dialog_texts
    End Function

    ''' <summary>
    ''' Waits up to 10 seconds for a file that another process writes; True when it is there.
    ''' </summary>
    Protected Shared Function Wait_For_File(ByVal file_path As String) As Boolean
        Dim wait_until As Date = Now.AddSeconds(10)
        Do Until File.Exists(file_path) Or Now > wait_until
            Threading.Thread.Sleep(100)
        Loop
        Return File.Exists(file_path)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        My_QRCODE_Generator.My.MyProject.Forms.Form_Donate = Nothing
        My_QRCODE_Generator.My.MyProject.Forms.Form_Main = Nothing
        stand_in.Stop()
    End Sub

End Class
