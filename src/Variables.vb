Module Variables
    Public DbProvider As String = "Provider=Microsoft.Jet.OLEDB.4.0;"
    ''' <summary>
    ''' Built when the module first loads, so the database file must sit in the application folder.
    ''' </summary>
    Public DbSource As String = "Data Source=" & App_Path() & "\MyTora.mdb; Jet OLEDB:Database Password=YOUR_DB_PASSWORD;" 'DataBase password

    Public Peilut As String = ""
    Public SugChidush As Integer ' A global variable for the list you are currently editing 
    Public SeferIdChoose, ParashaIdChoose, PasukIdChoose, ChidushIdChoose As Integer
    Public nonNumberEntered As Boolean = False 'Added for MaskedTextBox validation

    ''' <summary>
    ''' 1 - keriat shema, 2 - tfilot, 3 - mitat sofer, 4 - shabbat.
    ''' </summary>
    Public ShgiatZmanIndicator As Byte ' 1 - Shgiat Zman keraiat emanut, 2 - Shgiat zman tfilot, 3 - mitat sofer, 4- shgiat zman shabbat.


    Public NechesIdChoose As Long ' A global variable for the Neches ID curently being edited

    Public NechesPeulaIndikator As Byte
    '0 - no change clicked, 1 - Mimcar, 2 - rashemet, 3 - mechaber

    Public NechesNimchak As Byte ' 0 - notafel, 1 - karov, 2 - rachok, 3 - registered
    Public DayarimPeulaIndicator As Byte
    '0 - no chage clicked, 1 - rav, 2 - baal bayit, 3 - rechilut, 4 - hespedim

    Public DayarIdChoose As Long
    Public TakbulimPeulaIndicator As Byte
    Public HotzaotPeulaIndicator As Byte

    Public Function App_Path() As String
        Return System.AppDomain.CurrentDomain.BaseDirectory
    End Function

    ''' <summary>
    ''' If the named browser fails to start, the URL is opened with the default handler. An error
    ''' from that second start goes back to the caller.
    ''' </summary>
    Public Sub NavigateWebURL(ByVal URL As String, Optional ByVal browser As String = "default")
        ' Just as you can start any program, you also can launch a 
        ' default browser by passing its URL to Process.Start.
        ' If the given browser fails, the default browser is used.

        If browser <> "default" Then
            Try
                Process.Start(browser, URL)
            Catch ex As Exception
                Process.Start(URL)
            End Try
        Else
            Process.Start(URL)
        End If
    End Sub

    Public NihulModoulType, NihulPasValid, NihulHdSn, NihulReshet As String
    Public NihulRegStartDate, NihulRegEndDate As Date
    Public NihulNechesMax As Integer

    Public SochenFullName, SochenPel, SochenEmail, SochenWebSite As String
    ''' <summary>
    ''' Licence state. The codes are listed below.
    ''' </summary>
    Public Matzav As Byte
    '0 - Demo not paid, 1 - Demo paid, but not sent files, 2 - Demo registered, 3 - full version,
    '4 - full version over 5 computers, 5 - full version and HD client, 6 - full version HD client not paid.
    '7 - demo but EXAMPLE DB
    Public YamimLeft As Integer
    ''' <summary>
    ''' Kept as strings.
    ''' </summary>
    Public SyumDemo, SyumRent, SyumYamim, AmiNihul, VideoNativ As String
    Public IdkunNewAvailable As String
    Public KnisaRishona As Byte
    Public HardDiskChadash As Boolean
    Public ReviewIndicator As Byte
    Public LogoImage As String
End Module
