Imports System.Reflection
Imports System.Xml

''' <summary>
''' Files of a test's own in a fresh temporary folder, read back without the library.
''' </summary>
Friend Module Fixture
    Function NewFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>
    ''' Writes a config file whose appSettings holds the key/value pairs and, unless address is
    ''' Nothing, a system.serviceModel/client/endpoint with that address.
    ''' </summary>
    Sub WriteConfig(ByVal file As String, ByVal address As String, ByVal ParamArray pairs As String())
        Dim xml As String = "<configuration><appSettings>"
        For i As Integer = 0 To pairs.Length - 1 Step 2
            xml &= "<add key=""" & pairs(i) & """ value=""" & pairs(i + 1) & """ />"
        Next
        xml &= "</appSettings>"
        If address IsNot Nothing Then
            xml &= "<system.serviceModel><client><endpoint address=""" & address & """ /></client></system.serviceModel>"
        End If
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        System.IO.File.WriteAllText(file, xml & "</configuration>")
    End Sub

    Function Setting(ByVal file As String, ByVal key As String) As String
        Return Read(file, "//appSettings/add[@key='" & key & "']/@value")
    End Function

    Function Address(ByVal file As String) As String
        Return Read(file, "//client/endpoint/@address")
    End Function

    Private Function Read(ByVal file As String, ByVal xpath As String) As String
        Dim doc As New XmlDocument()
        doc.Load(file)
        Dim node As XmlNode = doc.SelectSingleNode(xpath)
        Return If(node Is Nothing, Nothing, node.Value)
    End Function
End Module

''' <summary>
''' Opens the dialog as a host does, through AppConfig.ShowConfig, while a timer runs the steps
''' one tick at a time on the open frmConfig. A message box is recorded and closed; once the
''' steps are done the dialog is closed, unless something else closed it first.
''' </summary>
Friend Class Driver
    Public ReadOnly Messages As New List(Of String)
    Public ClosedByDriver As Boolean
    Private ReadOnly steps As New Queue(Of Action(Of Form))
    Private busy As Boolean
    Private ticks As Integer

    Function Run(ByVal folder As String, ByVal appId As Integer, ByVal ParamArray actions As Action(Of Form)()) As Boolean
        For Each action As Action(Of Form) In actions
            steps.Enqueue(action)
        Next
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, AddressOf Tick
        timer.Start()
        Try
            Return New AppConfig().ShowConfig(folder, appId)
        Finally
            timer.Dispose()
        End Try
    End Function

    ''' <summary>Queues a click, so that the tick returns before a modal message box runs.</summary>
    Function Click(ByVal name As String) As Action(Of Form)
        Return Sub(dialog)
                   busy = True
                   dialog.BeginInvoke(New MethodInvoker(Sub()
                                                            Find(Of Button)(dialog, name).PerformClick()
                                                            busy = False
                                                        End Sub))
               End Sub
    End Function

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        ticks += 1
        Dim dialog As Form = Nothing
        Dim box As Form = Nothing
        For Each f As Form In Application.OpenForms
            If TypeOf f Is frmConfig Then dialog = f Else box = f
        Next
        If box IsNot Nothing Then
            Dim text As FieldInfo = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Messages.Add(box.Text & ":" & If(text Is Nothing, "", CStr(text.GetValue(box))))
            box.Close()
        ElseIf dialog Is Nothing OrElse busy Then
        ElseIf steps.Count > 0 AndAlso ticks < 200 Then
            steps.Dequeue()(dialog)
        Else
            ClosedByDriver = True
            dialog.Close()
        End If
    End Sub

    ''' <summary>Sends a key down to the named control's own key handling, as a key press does.</summary>
    Shared Sub Press(ByVal dialog As Form, ByVal name As String, ByVal key As Keys)
        Dim target As Control = Find(Of Control)(dialog, name)
        Dim process As MethodInfo = GetType(Control).GetMethod("ProcessKeyMessage", BindingFlags.NonPublic Or BindingFlags.Instance)
        process.Invoke(target, New Object() {Message.Create(target.Handle, &H100, New IntPtr(key), IntPtr.Zero)})
    End Sub

    Shared Function Find(Of T As Control)(ByVal dialog As Form, ByVal name As String) As T
        Return CType(dialog.Controls.Find(name, True)(0), T)
    End Function
End Class
