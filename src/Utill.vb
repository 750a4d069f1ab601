Imports System.Configuration
Imports System.Xml

Public Class Utill

    ''' <summary>
    ''' The running program's config file, the same one that OpenExeConfiguration opens, so the
    ''' XML saves and the appSettings saves write one file.
    ''' </summary>
    Public Shared ReadOnly APP_CONFIG_PATH As String = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None).FilePath

    ''' <summary>
    ''' Loads the config file into doc and returns its dataSources element
    ''' (oracle.manageddataaccess.client/version/dataSources).
    ''' </summary>
    Public Shared Function GetDataSources(doc As XmlDocument) As XmlElement
        doc.Load(APP_CONFIG_PATH)
        Return CType(doc.SelectSingleNode("/configuration/oracle.manageddataaccess.client/version/dataSources"), XmlElement)
    End Function

    ''' <summary>
    ''' The connection string saved in appSettings under the alias (a value holding ; = or a quote
    ''' is quoted there), taken apart: 0 the Data Source descriptor, 1 host, 2 port, 3 service,
    ''' 4 user ID, 5 password.
    ''' </summary>
    Public Shared Function GetDataSourceByAlias(ByVal [alias] As String) As String()
        Dim config As Configuration = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)
        Dim saved As New Data.Common.DbConnectionStringBuilder With {.ConnectionString = config.AppSettings.Settings([alias]).Value}
        Dim m = Text.RegularExpressions.Regex.Match(CStr(saved("Data Source")),
            "^\(DESCRIPTION=\(ADDRESS=\(PROTOCOL=tcp\)\(HOST=(.*?)\)\(PORT=(.*?)\)\)\(CONNECT_DATA=\(SERVICE_NAME=(.*?)\)\)\)$")
        Return {CStr(saved("Data Source")), m.Groups(1).Value, m.Groups(2).Value, m.Groups(3).Value, CStr(saved("User Id")), CStr(saved("Password"))}
    End Function

End Class
