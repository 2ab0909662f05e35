' Module-level public fields hold shared program state that any code in the project can read or
' write, plus the pieces of an OLE DB connection string for a Jet database. Fields start at their
' type defaults except the three given initializers, and nothing here validates or resets them.
Imports System.Net.NetworkInformation
Imports MySql.Data.MySqlClient.MySqlException
Imports System.Management
Imports Microsoft.Win32
Imports System.Runtime.InteropServices.Marshal
Imports System.Drawing.Printing
Imports System.Security.Cryptography
Imports MySql.Data.MySqlClient

Module Variables

    Public UserType As String

    Public ShgiatZmanIndicator As Byte

    Public NechesIdChoose As Long
    Public NechesPeulaIndikator As Byte
    Public NechesNimchak As Byte

    Public DayarimPeulaIndicator As Byte
    Public ToremIdChoose As Long
    Public TakbulimPeulaIndicator As Byte

    Public HotzaotPeulaIndicator As Byte

    Public NihulModoulType As String
    Public NihulPasValid As String
    Public NihulHdSn As String
    Public NihulReshet As String
    Public NihulRegStartDate As Date
    Public NihulRegEndDate As Date
    Public NihulNechesMax As Integer
    Public SochenFullName As String
    Public SochenPel As String
    Public SochenEmail As String
    Public SochenWebSite As String
    Public Matzav As Byte
    Public YamimLeft As Integer
    Public SyumDemo As String
    Public SyumRent As String
    Public SyumYamim As String

    Public AmiNihul As String
    Public VideoNativ As String
    Public IdkunNewAvailable As String
    Public HardDiskChadash As Boolean
    Public ReviewIndicator As Byte

    Public LogoImage As String
    Public GalsaNor As String



    ''' <summary>
    ''' Jet 4.0 OLE DB provider part of the connection string; DbSource supplies the data source and
    ''' password parts.
    ''' </summary>
    Public DbProvider As String = "Provider=Microsoft.Jet.OLEDB.4.0;"

    ''' <summary>
    ''' Evaluated when the module is first initialized, so the database path is fixed to the
    ''' application base directory at that moment.
    ''' </summary>
    Public DbSource As String = "Data Source=" & App_Path() & "\MesimotDb.mdb; Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
    Public nonNumberEntered As Boolean = False
    ''' <summary>
    ''' Returns the base directory of the current application domain, the folder DbSource expects
    ''' the database file in.
    ''' </summary>
    Public Function App_Path() As String
        Return AppDomain.CurrentDomain.BaseDirectory
    End Function
End Module
