''' <summary>
''' Holds program-wide settings as public module fields that any code in the project can read or
''' reassign: program identity, donation and licence options, and key marker strings built around
''' one lowercase program name.
''' </summary>
Module Module_QRCODE

#Region "Generic CrossProject Data"
    ''' <summary>
    ''' A 16-byte array; as a public field, other code can replace it or change its elements in
    ''' place.
    ''' </summary>
    Public CFG_PwdBytes As Byte() = {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0}
    Public PRG_Name As String = "My QR Code Generator"
    Public PRG_Version As String = "1.10"
    Public PRG_Title As String = ""
    Public PRG_PayPal_Logo As Boolean = False
    Public PRG_Donate_Days As Integer = 0
    Public PRG_Donate_WEBHTML As String = ""
    Public PRG_APIKEY As String = ""
    Public PRG_KEY_DataFile As String = "myqrcodegenerator.txt"
    Public PRG_KEY_Version As String = "#myqrcodegenerator.ver:|#"
    Public PRG_KEY_MD5 As String = "#myqrcodegenerator.md5_"
    Public PRG_KEY_UPD_URL As String = "#myqrcodegenerator.upd:|#"
    Public PRG_KEY_UPD_DAT As String = "#myqrcodegenerator.upd.dat:|#"
    Public PRG_KEY_UPD_MD5 As String = "#myqrcodegenerator.upd.md5:|#"
    Public PRG_KEY_UPD_NEW As String = "#myqrcodegenerator.upd.new:|#"
    Public PRG_KEY_LIC_URL As String = "#myqrcodegenerator.lic.url:|#"
    Public PRG_KEY_LIC_BlackList As String = "#myqrcodegenerator.lic.blacklist:|#"
    ''' <summary>
    ''' These start empty, and nothing in this module fills them.
    ''' </summary>
    Public PRG_LIC_URL_Main As String = ""
    Public PRG_LIC_URL_Mirror As String = ""
    Public PRG_LIC_BlackList As String = ""

#End Region

    ''' <summary>
    ''' Matches the lowercase name used in the data file name and key markers above.
    ''' </summary>
    Public PRG_KEY_WebName As String = "myqrcodegenerator"

End Module
