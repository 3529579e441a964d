''' <summary>
''' Connection settings shared by the forms. gstrConn holds the other four as placeholder tokens
''' until a log-in replaces them with the real values.
''' </summary>
Public Module modGlobal
    Public gstrIP As String = "{DB_IP}"
    Public gstrUser As String = "{DB_USER}"
    Public gstrPassword As String = "{DB_PASSWORD}"
    Public gstrDatabase As String = "{DB_DATABASE}"
    Public gstrConn As String = "Data Source=" & gstrIP & ";Initial Catalog=" & gstrDatabase & ";User ID=" & gstrUser & ";Password=" & gstrPassword
End Module
