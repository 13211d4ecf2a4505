''' <summary>
''' Two configuration file kinds with the fixed values 0 and 1.
''' </summary>
Public Enum ConfigFileType
    WebConfig = 0
    AppConfig = 1
End Enum
