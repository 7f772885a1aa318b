Imports ADODB
Imports MideliaDataBase
''' <summary>
''' Station licence data kept in Tbconfiguraciones, one row per setting keyed by campos: 'Serial',
''' 'Radioestacion' and 'Cemail'.
''' </summary>
Public Class Licence

    ''' <summary>
    ''' Only holds the given values. Nothing is written until SaveChanges.
    ''' </summary>
    Public Sub New(ByVal pSerial As String, ByVal pRadioStation As String, ByVal pEmail As String)
        Me.pSerial = pSerial
        Me.pRadioStation = pRadioStation
        Me.pEmail = pEmail
    End Sub

    ''' <summary>
    ''' Each setting is updated by its own statement with quotes doubled. Any exception yields False
    ''' instead of propagating, and updates that already ran stay applied.
    ''' </summary>
    Public Function SaveChanges() As Boolean
        Dim vConexion As New MideliaDataBase.DataBase()
        Try
            vConexion.Query("Update Tbconfiguraciones set Config = '" & Replace(Serial, "'", "''") & "'  where campos='Serial'")
            vConexion.Query("Update Tbconfiguraciones set Config = '" & Replace(RadioStation, "'", "''") & "'  where campos='Radioestacion'")
            vConexion.Query("Update Tbconfiguraciones set Config = '" & Replace(Email, "'", "''") & "'  where campos='Cemail'")
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads all three settings. Each row must exist and hold a non-null Config, since the values
    ''' are read without checking for an empty result.
    ''' </summary>
    Public Sub New(Optional ByVal pGetFromDatabase As Boolean = True)

        Dim vConexion As New MideliaDataBase.DataBase()
        vConexion.Query("Select Config from Tbconfiguraciones where campos='Serial'")

        Serial = CStr(vConexion.Rs.Fields("Config").Value)
        vConexion.Query("Select * from Tbconfiguraciones where campos='Radioestacion'")
        RadioStation = CStr(vConexion.Rs.Fields("Config").Value)
        vConexion.Query("Select * from Tbconfiguraciones where campos='Cemail'")

        Email = CStr(vConexion.Rs.Fields("Config").Value)

        vConexion.Close()

    End Sub


    Private pSerial As String
    ''' <summary>
    ''' Receive or set serial of current Midelia Radio
    ''' </summary>
    ''' <value>Serial property receives a string like "XXXX-XXXX-XXXX-XXXX"</value>
    ''' <returns>Returns a string like "XXXX-XXXX-XXXX-XXXX"</returns>
    ''' <remarks>Property to Receive or set serial </remarks>
    Public Property Serial() As String
        Get
            Return pSerial
        End Get
        Set(ByVal value As String)
            pSerial = value
        End Set
    End Property
    Private pRadioStation As String
    ''' <summary>
    ''' Receive or set Radiostation of current Midelia Radio
    ''' </summary>
    ''' <value>RadioStation property receives a string like "My fm"</value>
    ''' <returns>Returns a string like 'My Fm'</returns>
    ''' <remarks>Property to Receive or set RadioStation </remarks>
    Public Property RadioStation() As String
        Get
            Return pRadioStation
        End Get
        Set(ByVal value As String)
            pRadioStation = value
        End Set
    End Property

    Private pEmail As String
    ''' <summary>
    ''' Receive or set Email  of current Midelia Radio
    ''' </summary>
    ''' <value>Email property receives a string like "Myemail@myname.xxx"</value>
    ''' <returns>Returns a string like 'MyEmail@myname.xxx'</returns>
    ''' <remarks>Property to Receive or set Email </remarks>
    Public Property Email() As String
        Get
            Return pEmail
        End Get
        Set(ByVal value As String)
            pEmail = value
        End Set
    End Property

End Class
