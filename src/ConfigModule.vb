Imports System.Xml
Imports System.Configuration
Public Class AppConfig
    ''' <summary>
    ''' Shows the settings dialog modally and returns True only when the dialog set its update flag.
    ''' Any error while creating or showing it is cleared and gives False.
    ''' </summary>
    Function ShowConfig(ByVal p_strAppPath As String, _
    ByVal p_intAppID As Integer) As Boolean
        Dim m_frmConfig As frmConfig
        Dim m_blnReturn As Boolean = False
        On Error GoTo ErrHandler
        m_frmConfig = New frmConfig
        m_frmConfig.m_intAppId = p_intAppID
        ' The path is trimmed so leading or trailing spaces do not reach the dialog.
        m_frmConfig.m_strFilePath = Trim(p_strAppPath)
        m_frmConfig.ShowDialog()
        If m_frmConfig.m_blnUpdateFlag Then
            m_blnReturn = True
        End If
        m_frmConfig.Dispose()
        m_frmConfig = Nothing
        ShowConfig = m_blnReturn
        Exit Function
ErrHandler:
        Err.Clear()
        ShowConfig = m_blnReturn
    End Function

End Class
    ''' <summary>
    ''' Every method loads the file named by docName afresh and writes it back there, so docName
    ''' must be set before any call.
    ''' </summary>
    Public Class ConfigModify
        Inherits System.Configuration.AppSettingsReader

        Public docName As String = String.Empty

        Private node As XmlNode = Nothing

        Private _configType As ConfigFileType = ConfigFileType.AppConfig
        Public Property ConfigType() As ConfigFileType
            Get
                Return _configType
            End Get
            Set(ByVal value As ConfigFileType)
                _configType = value
            End Set
        End Property

        Public Function GetConfigValueWeb(ByVal Key As String) As Object

            ' load the config file into an xmldocument
            Dim cfgDoc As XmlDocument = New XmlDocument()
            Me.loadConfigDoc(cfgDoc)

            ' select the client node
            Me.node = cfgDoc.SelectSingleNode("//client")
            ' The missing-section check sits outside the Try, so the caller gets an exception here
            ' rather than Nothing.
            If (node Is Nothing) Then
                Throw New InvalidOperationException("client section not found")
            End If

            Try
                ' select the endpoint node and read the attribute named by Key
                Dim s As XmlElement = CType(node.SelectSingleNode("endpoint"), XmlElement)
                ' The first endpoint under client is read. A missing attribute gives an empty
                ' string, while a missing endpoint gives Nothing.
                If (Not s Is Nothing) Then
                    Return s.GetAttribute(Key)
                Else
                    Return Nothing
                End If
            Catch
                Return Nothing
            End Try

        End Function
        Public Function SetConfigValueWeb(ByVal Key As String, ByVal value As String) As Boolean

            ' load the config file into an xmldocument
            Dim cfgDoc As XmlDocument = New XmlDocument()
            Me.loadConfigDoc(cfgDoc)

            ' select the client node
            Me.node = cfgDoc.SelectSingleNode("//client")
            If (node Is Nothing) Then
                Throw New InvalidOperationException("client section not found")
            End If

            Try
                ' select the endpoint node
                Dim s As XmlElement = CType(node.SelectSingleNode("endpoint"), XmlElement)
                ' When there is no endpoint, a new add element carrying the attribute is appended
                ' under client and saved.
                If Not s Is Nothing Then
                    ' write the attribute named by Key
                    s.SetAttribute(Key, value)
                Else
                    ' new code to create a new element
                    Dim elem As XmlElement = cfgDoc.CreateElement("add")
                    elem.SetAttribute(Key, value)
                    node.AppendChild(elem)
                End If
                System.Windows.Forms.Application.DoEvents()
                Me.saveConfigDoc(cfgDoc, docName)
                Return True
            Catch
                Return False
            End Try

        End Function
        Public Function GetConfigValue(ByVal Key As String) As Object

            ' load the config file into an xmldocument
            Dim cfgDoc As XmlDocument = New XmlDocument()
            Me.loadConfigDoc(cfgDoc)

            ' new code to select the appSettings node
            Me.node = cfgDoc.SelectSingleNode("//appSettings")
            If (node Is Nothing) Then
                Throw New InvalidOperationException("appSettings section not found")
            End If

            ' The key is placed inside single quotes in the XPath. A key containing an apostrophe
            ' makes the expression invalid, and the Catch then returns Nothing.
            Try
                ' new code to select a node with attribute key=TheKeyIWant and read its value
                Dim s As XmlElement = CType(node.SelectSingleNode("add[@key='" + Key + "']"), XmlElement)
                If (Not s Is Nothing) Then
                    Return s.GetAttribute("value")
                Else
                    Return Nothing
                End If
            Catch
                Return Nothing
            End Try

        End Function

        Public Function SetConfigValue(ByVal Key As String, ByVal value As String) As Boolean

            ' load the config file into an xmldocument
            Dim cfgDoc As XmlDocument = New XmlDocument()
            Me.loadConfigDoc(cfgDoc)

            ' new code to select the appSettings node
            Me.node = cfgDoc.SelectSingleNode("//appSettings")
            If (node Is Nothing) Then
                Throw New InvalidOperationException("appSettings section not found")
            End If

            Try
                ' new code to select a node with attribute key=TheKeyIWant
                Dim s As XmlElement = CType(node.SelectSingleNode("add[@key='" + Key + "']"), XmlElement)
                ' An existing entry keeps its place and only its value changes. Otherwise a new
                ' add element with key and value goes at the end of appSettings.
                If (Not s Is Nothing) Then
                    ' new code to write an existing attributes value
                    s.SetAttribute("value", value)
                Else
                    ' new code to create a new element
                    Dim elem As XmlElement = cfgDoc.CreateElement("add")
                    elem.SetAttribute("key", Key)
                    elem.SetAttribute("value", value)
                    node.AppendChild(elem)
                End If
                System.Windows.Forms.Application.DoEvents()
                Me.saveConfigDoc(cfgDoc, docName)
                Return True
            Catch
                Return False

            End Try
        End Function
        Private Sub saveConfigDoc(ByVal cfgDoc As XmlDocument, _
                                   ByVal cfgDocPath As String)

            Try
                ' A Nothing encoding makes the writer use UTF-8, and the file at cfgDocPath is
                ' overwritten.
                Dim tw As XmlTextWriter = New XmlTextWriter(cfgDocPath, Nothing)

                tw.Formatting = Formatting.Indented
                cfgDoc.WriteTo(tw)
                tw.Flush()
                tw.Close()
            Catch
                Throw
            End Try
        End Sub

        Public Function RemoveElement(ByVal elementKey As String) As Boolean

            Try
                ' load the config file into an xmldocument
                Dim cfgDoc As XmlDocument = New XmlDocument()
                Me.loadConfigDoc(cfgDoc)

                ' new code to select the appSettings node
                Me.node = cfgDoc.SelectSingleNode("//appSettings")
                ' A missing section or a key with no matching add element in appSettings raises
                ' inside the Try. The method then returns False and the file is not rewritten.
                If (node Is Nothing) Then
                    Throw New InvalidOperationException("appSettings section not found")
                End If

                ' new code to delete a node in the appSettings
                ' node by node 
                node.RemoveChild(node.SelectSingleNode("add[@key='" + _
                                    elementKey + "']"))

                ' Save the config file. This is what writes
                ' the changed config values to the config file
                Me.saveConfigDoc(cfgDoc, docName)
                Return True

            Catch
                Return False
            End Try

        End Function

        Private Function loadConfigDoc(ByVal cfgDoc As XmlDocument) As XmlDocument

            ' Clearing the resolver stops external DTDs and entities from being fetched while
            ' loading.
            cfgDoc.XmlResolver = Nothing
            cfgDoc.Load(docName)
            Return cfgDoc

        End Function
        ''' <summary>
        ''' Returns True only when the file exists and parses as XML. It is not checked to be a
        ''' configuration file. Any load error is cleared and gives False.
        ''' </summary>
        Function FindConfigFileName(ByVal p_strFile As String) As Boolean
            Dim m_Doc As System.Xml.XmlDocument
            Dim m_blnReturn As Boolean = False

            On Error GoTo ErrHandlerStart

            m_Doc = New System.Xml.XmlDocument
            m_Doc.XmlResolver = Nothing
            m_Doc.Load(p_strFile)
            m_Doc = Nothing
            Return True

ErrHandlerStart:
            Err.Clear()
            Return m_blnReturn
        End Function
    End Class
Public Module ConfigModule
    ''' <summary>
    ''' One shared instance serves every call. Each wrapper sets docName first because the instance
    ''' keeps the last path used.
    ''' </summary>
    Private Config As New ConfigModify
    Function GetConfigValue(ByVal p_strFile As String, ByVal Key As String, ByVal p_blnWeb As Boolean) As Object
        Config.docName = Trim(p_strFile)
        If Not p_blnWeb Then
            Return Config.GetConfigValue(Key)
        Else
            Return Config.GetConfigValueWeb(Key)
        End If

    End Function
    Function SetConfigValue(ByVal p_strFile As String, ByVal key As String, ByVal Value As String, ByVal p_blnWeb As Boolean) As Boolean
        Config.docName = Trim(p_strFile)
        If Not p_blnWeb Then
            Return Config.SetConfigValue(key, Value)
        Else
            Return Config.SetConfigValueWeb(key, Value)
        End If
    End Function
    Function RemoveElement(ByVal p_strFile As String, ByVal Key As String) As Boolean
        Config.docName = Trim(p_strFile)
        Return Config.RemoveElement(Key)
    End Function
    ''' <summary>
    ''' This check neither uses nor changes docName.
    ''' </summary>
    Function FindConfigFile(ByVal p_strFile As String) As Boolean
        Return Config.FindConfigFileName(p_strFile)

    End Function
End Module
