''' <summary>
''' Holds application-wide values shared by the forms. The OLE DB connection string is kept in two
''' parts that callers join as DbProvider &amp; DbSource. The remaining public fields carry
''' registration, module-type and drive details from one form to another, so any form that reads
''' them depends on an earlier form having set them.
''' </summary>
Module Variables

    'GLOBAL DB FUNCTIONS

    Public Function App_Path() As String
        Return (AppDomain.CurrentDomain.BaseDirectory)
    End Function
    Public AtarShow As String
    Public DbProvider As String = "Provider=Microsoft.Jet.OLEDB.4.0;" ' Access 2000/XP/2003/2007
    ''' <summary>
    ''' Built once when the module is first used, from the application base directory, so the .mdb
    ''' file must sit beside the executable.
    ''' </summary>
    Public DbSource As String = "Data Source=" & App_Path() & "\PostSaverDb.mdb; Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

    'In several forms - do use. Take care of changing variables when creating brand
    Public DayarimPeulaIndicator As Byte
    Public IdkunNewAvailable As String
    Public ModoulTypeNew As String
    Public RegStartDateNew As String
    Public RegEndDateNew As String
    Public HDDriveNew As String

    Public ShgiatZmanIndicator As Byte
    Public NihulModoulType As String
    Public NihulPasValid As String
    Public NihulHdSn As String
    Public NihulRegStartDate As Date
    Public NihulRegEndDate As Date
    Public Matzav As Byte
    Public YamimLeft As Integer
    Public SyumDemo As String
    Public SyumRent As String
    Public SyumYamim As String

End Module
