' STAND-IN, NOT PART OF THE PROGRAM: a small HTTP proxy, bound to 127.0.0.1 only, that answers
' for the three outside web servers the program talks to, which can't be reached here:
' - chart.apis.google.com/chart (Google's chart service): the QR code image, drawn with QRCoder;
' - www.google.com (the address of "Test proxy"): a small page;
' - www.example.com (the program's web site): the data file and the update file from the folder
'   www/, the stats address (logs what it was sent), the licence check (always refuses) and
'   the donation page (takes no payment).
' Started with a user and a password it answers 407 to a request without those proxy
' credentials. Each request is logged to the console.
'
' Usage: mono WebStandIn.exe PORT [USER PASSWORD]
Imports QRCoder

Module Module_WebStandIn

    Sub Main(ByVal args As String())
        If args.Length <> 1 And args.Length <> 3 Then
            Console.WriteLine("Usage: mono WebStandIn.exe PORT [USER PASSWORD]")
            Environment.Exit(2)
        End If

        Dim proxy_user As String = If(args.Length = 3, args(1), "")
        Dim proxy_password As String = If(args.Length = 3, args(2), "")
        Dim my_stand_in As New Web_StandIn(CInt(args(0)), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "www"), proxy_user, proxy_password)

        Console.WriteLine("Web stand-in listening on 127.0.0.1:" & my_stand_in.Port)
        Thread.Sleep(Timeout.Infinite)
    End Sub

End Module

''' <summary>
''' The proxy itself. Port 0 takes a free port; Port tells which.
''' </summary>
Public Class Web_StandIn

    Private ReadOnly my_listener As TcpListener
    Private ReadOnly www_dir As String
    Private ReadOnly proxy_auth As String = ""

    Public ReadOnly Property Port As Integer

    Public Sub New(ByVal listen_port As Integer, ByVal www_folder As String, ByVal proxy_user As String, ByVal proxy_password As String)
        www_dir = www_folder
        If proxy_user <> "" Then proxy_auth = "Basic " & Convert.ToBase64String(Encoding.UTF8.GetBytes(proxy_user & ":" & proxy_password))

        my_listener = New TcpListener(IPAddress.Loopback, listen_port)
        my_listener.Start()
        Port = CType(my_listener.LocalEndpoint, IPEndPoint).Port

        Dim accept_thread As New Thread(AddressOf Accept_Loop) With {.IsBackground = True}
        accept_thread.Start()
    End Sub

    Public Sub [Stop]()
        my_listener.Stop()
    End Sub

    Private Sub Accept_Loop()
        Do
            Dim my_client As TcpClient
            Try
                my_client = my_listener.AcceptTcpClient()
            Catch ex As Exception
                Return
            End Try
            ThreadPool.QueueUserWorkItem(Sub() Answer(my_client))
        Loop
    End Sub

#Region " HTTP "
    Private Sub Answer(ByVal my_client As TcpClient)
        Try
            Using my_client
                Dim my_stream As NetworkStream = my_client.GetStream()
                Dim my_reader As New StreamReader(my_stream, Encoding.ASCII)

                ' "GET http://host/path?query HTTP/1.1", then the headers up to an empty line.
                Dim request_line As String = my_reader.ReadLine()
                Dim request_auth As String = ""
                Dim header_line As String = my_reader.ReadLine()
                Do While header_line <> ""
                    If header_line.ToLower.StartsWith("proxy-authorization:") Then request_auth = header_line.Substring(20).Trim
                    header_line = my_reader.ReadLine()
                Loop

                Dim status As String = "200 OK"
                Dim content_type As String = "text/plain"
                Dim extra_headers As String = ""
                Dim body As Byte()

                If proxy_auth <> "" And request_auth <> proxy_auth Then
                    status = "407 Proxy Authentication Required"
                    extra_headers = "Proxy-Authenticate: Basic realm=""web stand-in""" & vbCrLf
                    body = Encoding.UTF8.GetBytes("proxy credentials required")
                Else
                    body = Route(New Uri(request_line.Split(" "c)(1)), status, content_type)
                End If

                Console.WriteLine(Date.Now.ToString("HH:mm:ss") & " " & request_line & " -> " & status)

                Dim head As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Type: " & content_type & vbCrLf & _
                                                            "Content-Length: " & body.Length & vbCrLf & extra_headers & "Connection: close" & vbCrLf & "Proxy-Connection: close" & vbCrLf & vbCrLf)
                my_stream.Write(head, 0, head.Length)
                my_stream.Write(body, 0, body.Length)
            End Using
        Catch ex As Exception
            Console.WriteLine("ERROR " & ex.Message)
        End Try
    End Sub

    Private Function Route(ByVal request_uri As Uri, ByRef status As String, ByRef content_type As String) As Byte()
        Dim web_file As String = Path.Combine(www_dir, request_uri.AbsolutePath.TrimStart("/"c))

        Select Case True
            Case request_uri.Host = "chart.apis.google.com" And request_uri.AbsolutePath = "/chart"
                Try
                    content_type = "image/png"
                    Return Draw_QR(System.Web.HttpUtility.ParseQueryString(request_uri.Query))
                Catch ex As Exception
                    status = "400 Bad Request"
                    content_type = "text/plain"
                    Return Encoding.UTF8.GetBytes("cannot draw this chart: " & ex.Message)
                End Try

            Case request_uri.Host = "www.google.com"
                content_type = "text/html"
                Return Encoding.UTF8.GetBytes("<html><body>Web stand-in for www.google.com</body></html>")

            Case request_uri.Host <> "www.example.com"

            Case request_uri.AbsolutePath = "/myqrcodegenerator/stats"
                Console.WriteLine("STATS " & request_uri.Query)
                Return Encoding.UTF8.GetBytes("OK")

            Case request_uri.AbsolutePath = "/myqrcodegenerator/donate"
                content_type = "text/html"
                Return Encoding.UTF8.GetBytes("<html><body>The web stand-in's donation page: it takes no payment.</body></html>")

            Case request_uri.AbsolutePath.StartsWith("/myqrcodegenerator/lic")
                ' The licence check always refuses.
                Return Encoding.UTF8.GetBytes("N")

            Case File.Exists(web_file)
                content_type = "application/octet-stream"
                Return File.ReadAllBytes(web_file)
        End Select

        status = "404 Not Found"
        Return Encoding.UTF8.GetBytes("not found")
    End Function
#End Region

#Region " CHART "
    ''' <summary>
    ''' chs=WxH, cht=qr, chld=ECC|MARGIN, chl=TEXT: a W by H PNG holding the QR code of TEXT,
    ''' centred, with a quiet zone of at least MARGIN modules.
    ''' </summary>
    Private Function Draw_QR(ByVal chart_query As Specialized.NameValueCollection) As Byte()
        If chart_query("cht") <> "qr" Or chart_query("chl") Is Nothing Then Throw New ArgumentException("cht=qr and chl are needed")

        Dim chart_size As String() = chart_query("chs").Split("x"c)
        Dim chart_width As Integer = CInt(chart_size(0))
        Dim chart_height As Integer = CInt(chart_size(1))
        Dim chart_ld As String() = ((chart_query("chld") & "") & "|").Split("|"c)
        Dim chart_ecc As String = If(chart_ld(0) = "", "L", chart_ld(0))
        Dim chart_margin As Integer = If(chart_ld(1) = "", 4, CInt(chart_ld(1)))

        Using qr_generator As New QRCodeGenerator, qr_data As QRCodeData = qr_generator.CreateQrCode(chart_query("chl"), CType([Enum].Parse(GetType(QRCodeGenerator.ECCLevel), chart_ecc), QRCodeGenerator.ECCLevel), True)
            ' QRCoder's matrix has a quiet zone of 4 modules on each side.
            Dim qr_modules As Integer = qr_data.ModuleMatrix.Count - 8
            Dim module_px As Integer = Math.Min(chart_width, chart_height) \ (qr_modules + 2 * chart_margin)
            If module_px < 1 Then Throw New ArgumentException("the image is too small for this text")

            Dim left_px As Integer = (chart_width - qr_modules * module_px) \ 2
            Dim top_px As Integer = (chart_height - qr_modules * module_px) \ 2

            Using qr_image As New Bitmap(chart_width, chart_height), qr_graphics As Graphics = Graphics.FromImage(qr_image), png_data As New MemoryStream
                qr_graphics.Clear(Color.White)
                For module_y As Integer = 0 To qr_modules - 1
                    For module_x As Integer = 0 To qr_modules - 1
                        If qr_data.ModuleMatrix(module_y + 4)(module_x + 4) Then qr_graphics.FillRectangle(Brushes.Black, left_px + module_x * module_px, top_px + module_y * module_px, module_px, module_px)
                    Next
                Next
                qr_image.Save(png_data, Imaging.ImageFormat.Png)
                Return png_data.ToArray
            End Using
        End Using
    End Function
#End Region

End Class
