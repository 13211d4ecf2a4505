' Moves the settings of up to six applications between this form's controls and their
' configuration files, one file per application. LoadConfigFile reads each enabled section's keys
' through GetConfigValue into text boxes, radio pairs and a check box. SaveConfig writes the same
' controls back through SetConfigValue, for one section or all of them, so key names and value
' encodings on both sides must stay in step. A section takes part only while its button (ButtonA1
' to ButtonF1) is enabled, and every path is built on m_strFilePath, which LoadConfigFile gives a
' trailing backslash. The radio handlers switch each section's two option groups as the user
' changes the data source, and stay idle while m_blnIsFirstRef is set.
Option Strict Off
Option Explicit On

Partial Public Class frmConfig
    Inherits System.Windows.Forms.Form

#Region "Load Config File"
    ''' <summary>
    ''' Fills the enabled sections A to F in order, each from its own file. A key is applied only
    ''' when the result is neither DBNull nor Nothing. Under Option Strict Off the `&lt;&gt;
    ''' Nothing` test is a late-bound comparison in which an empty string also counts as Nothing, so
    ''' an absent or blank key leaves its control as it was rather than clearing it. The
    ''' trailing-backslash fix is stored back into m_strFilePath, and SaveConfig builds its paths
    ''' from that field without repeating the fix.
    ''' </summary>
    Private Sub LoadConfigFile()
        ' Any error ends the whole load with a message naming the file. Controls for later keys
        ' and later applications keep whatever they held before.
        On Error GoTo ErrorHandler

        ' Receives each lookup result in turn. It is checked for DBNull and Nothing before
        ' ToString is called, because ToString on Nothing would raise an error and end the whole
        ' load in ErrorHandler.
        Dim objValue As Object
        ' Holds the path of the section being read so that ErrorHandler can name it. If the
        ' failure comes before the first section starts, it is still Nothing and the message shows
        ' only the fixed text.
        Dim strFilePath As String
        Dim strTemp As String

        ' Mid with a start equal to the length returns the last character. For example, C:\App
        ' becomes C:\App\, while C:\App\ stays as it is. An empty path is left empty, so the file
        ' names are then used on their own.
        If m_strFilePath.Length > 0 Then
            If Mid(m_strFilePath, m_strFilePath.Length) <> "\" Then
                m_strFilePath = m_strFilePath & "\"
            End If
        End If
        ' The controls of a section whose button is disabled are neither read nor changed here.
        If ButtonA1.Enabled = True Then
            strFilePath = m_strFilePath & m_strFileName1
            ' The code is trimmed and compared as text. Only "1" (for example " 1 " after Trim)
            ' selects RadioA2, and "0", "2" or any other non-blank text selects RadioA1. The
            ' partner is cleared before the chosen button is set, so the pair ends with exactly
            ' one button checked.
            objValue = GetConfigValue(strFilePath, "intDataSourceType", False)
            If Not IsDBNull(objValue) Then
                If objValue <> Nothing Then
                    strTemp = Trim(objValue.ToString)
                    If strTemp = "1" Then
                        RadioA1.Checked = False
                        RadioA2.Checked = True
                    Else
                        RadioA2.Checked = False
                        RadioA1.Checked = True
                    End If
                End If
            End If
            objValue = GetConfigValue(strFilePath, "LocalServerIP", False)
            If Not IsDBNull(objValue) Then
                If objValue <> Nothing Then
                    TextBoxA1.Text = objValue.ToString
                End If
            End If
            objValue = GetConfigValue(strFilePath, "SERVER_DBPSW", False)
            If Not IsDBNull(objValue) Then
                If objValue <> Nothing Then
                    TextBoxA2.Text = objValue.ToString
                End If
            End If
            ' address is the only key read with True as the third argument, matching the True that
            ' SaveConfig passes when writing it. It is also the only text value trimmed before it
            ' is shown.
            objValue = GetConfigValue(strFilePath, "address", True)
            If Not IsDBNull(objValue) Then
                If objValue <> Nothing Then
                    strTemp = Trim(objValue.ToString)
                    TextBoxA3.Text = strTemp
                End If
            End If
            objValue = GetConfigValue(strFilePath, "ChainNo", False)
            If Not IsDBNull(objValue) Then
                If objValue <> Nothing Then
                    TextBoxA4.Text = objValue.ToString
                End If
            End If
            ' Set the groups here rather than through the radio events, because those handlers
            ' return early while m_blnIsFirstRef is set. The second group goes with the first
            ' radio and the third group with the second.
            If RadioA1.Checked Then
                GroupBoxA2.Enabled = True
                GroupBoxA3.Enabled = False
            Else
                GroupBoxA3.Enabled = True
                GroupBoxA2.Enabled = False
            End If
        End If
        ' Section B reads the same keys as section A, plus ChainName into TextBoxB5.
        If ButtonB1.Enabled = True Then
            strFilePath = m_strFilePath & m_strFileName2
            objValue = GetConfigValue(strFilePath, "intDataSourceType", False)
            If Not IsDBNull(objValue) Then
                If objValue <> Nothing Then
                    strTemp = Trim(objValue.ToString)
                    If strTemp = "1" Then
                        RadioB1.Checked = False
                        RadioB2.Checked = True
                    Else
                        RadioB2.Checked = False
                        RadioB1.Checked = True
                    End If
                End If
            End If
            objValue = GetConfigValue(strFilePath, "LocalServerIP", False)
            If Not IsDBNull(objValue) Then
                If objValue <> Nothing Then
                    TextBoxB1.Text = objValue.ToString
                End If
            End If
            objValue = GetConfigValue(strFilePath, "SERVER_DBPSW", False)
            If Not IsDBNull(objValue) Then
                If objValue <> Nothing Then
                    TextBoxB2.Text = objValue.ToString
                End If
            End If
            objValue = GetConfigValue(strFilePath, "address", True)
            If Not IsDBNull(objValue) Then
                If objValue <> Nothing Then
                    strTemp = Trim(objValue.ToString)
                    TextBoxB3.Text = strTemp
                End If
            End If
            objValue = GetConfigValue(strFilePath, "ChainNo", False)
            If Not IsDBNull(objValue) Then
                If objValue <> Nothing Then
                    TextBoxB4.Text = objValue.ToString
                End If
            End If
            objValue = GetConfigValue(strFilePath, "ChainName", False)
            If Not IsDBNull(objValue) Then
                If objValue <> Nothing Then
                    TextBoxB5.Text = objValue.ToString
                End If
            End If
            If RadioB1.Checked Then
                GroupBoxB2.Enabled = True
                GroupBoxB3.Enabled = False
            Else
                GroupBoxB3.Enabled = True
                GroupBoxB2.Enabled = False
            End If
        End If
        If ButtonC1.Enabled = True Then
            ' Section C's file location depends on the field m_intAppId. With 3, the file sits
            ' directly in m_strFilePath. Otherwise it sits in the VIPLibIF subfolder: for example,
            ' m_strFilePath D:\Soft\ with m_intAppId 1 gives D:\Soft\VIPLibIF\ followed by
            ' m_strFileName3.
            If m_intAppId = 3 Then
                strFilePath = m_strFilePath & m_strFileName3
            Else
                strFilePath = m_strFilePath & "VIPLibIF\" & m_strFileName3
            End If
            objValue = GetConfigValue(strFilePath, "intDataSourceType", False)
            If Not IsDBNull(objValue) Then
                If objValue <> Nothing Then
                    strTemp = Trim(objValue.ToString)
                    If strTemp = "1" Then
                        RadioC1.Checked = False
                        RadioC2.Checked = True
                    Else
                        RadioC2.Checked = False
                        RadioC1.Checked = True
                    End If
                End If
            End If
            objValue = GetConfigValue(strFilePath, "LocalServerIP", False)
            If Not IsDBNull(objValue) Then
                If objValue <> Nothing Then
                    TextBoxC1.Text = objValue.ToString
                End If
            End If
            objValue = GetConfigValue(strFilePath, "SERVER_DBPSW", False)
            If Not IsDBNull(objValue) Then
                If objValue <> Nothing Then
                    TextBoxC2.Text = objValue.ToString
                End If
            End If
            objValue = GetConfigValue(strFilePath, "address", True)
            If Not IsDBNull(objValue) Then
                If objValue <> Nothing Then
                    strTemp = Trim(objValue.ToString)
                    TextBoxC3.Text = strTemp
                End If
            End If
            objValue = GetConfigValue(strFilePath, "ChainNo", False)
            If Not IsDBNull(objValue) Then
                If objValue <> Nothing Then
                    TextBoxC4.Text = objValue.ToString
                End If
            End If
            objValue = GetConfigValue(strFilePath, "ChainName", False)
            If Not IsDBNull(objValue) Then
                If objValue <> Nothing Then
                    TextBoxC5.Text = objValue.ToString
                End If
            End If
            If RadioC1.Checked Then
                GroupBoxC2.Enabled = True
                GroupBoxC3.Enabled = False
            Else
                GroupBoxC3.Enabled = True
                GroupBoxC2.Enabled = False
            End If
        End If
        ' Section D reads section A's keys plus blnLoadCanSelChain, which drives CheckBoxD1.
        If ButtonD1.Enabled = True Then
            strFilePath = m_strFilePath & m_strFileName4
            objValue = GetConfigValue(strFilePath, "intDataSourceType", False)
            If Not IsDBNull(objValue) Then
                If objValue <> Nothing Then
                    strTemp = Trim(objValue.ToString)
                    If strTemp = "1" Then
                        RadioD1.Checked = False
                        RadioD2.Checked = True
                    Else
                        RadioD2.Checked = False
                        RadioD1.Checked = True
                    End If
                End If
            End If
            objValue = GetConfigValue(strFilePath, "LocalServerIP", False)
            If Not IsDBNull(objValue) Then
                If objValue <> Nothing Then
                    TextBoxD1.Text = objValue.ToString
                End If
            End If
            objValue = GetConfigValue(strFilePath, "SERVER_DBPSW", False)
            If Not IsDBNull(objValue) Then
                If objValue <> Nothing Then
                    TextBoxD2.Text = objValue.ToString
                End If
            End If
            objValue = GetConfigValue(strFilePath, "address", True)
            If Not IsDBNull(objValue) Then
                If objValue <> Nothing Then
                    strTemp = Trim(objValue.ToString)
                    TextBoxD3.Text = strTemp
                End If
            End If
            objValue = GetConfigValue(strFilePath, "ChainNo", False)
            If Not IsDBNull(objValue) Then
                If objValue <> Nothing Then
                    TextBoxD4.Text = objValue.ToString
                End If
            End If
            ' Only the trimmed text "1" checks CheckBoxD1, and "0" or any other non-blank value
            ' clears it. A blank or missing value leaves the box as it was.
            objValue = GetConfigValue(strFilePath, "blnLoadCanSelChain", False)
            If Not IsDBNull(objValue) Then
                If objValue <> Nothing Then
                    strTemp = Trim(objValue.ToString)
                    If strTemp = "1" Then
                        CheckBoxD1.Checked = True
                    Else
                        CheckBoxD1.Checked = False
                    End If
                End If
            End If
            If RadioD1.Checked Then
                GroupBoxD2.Enabled = True
                GroupBoxD3.Enabled = False
            Else
                GroupBoxD3.Enabled = True
                GroupBoxD2.Enabled = False
            End If
        End If
        ' Section E reads exactly the keys of section A, with no ChainName.
        If ButtonE1.Enabled = True Then
            strFilePath = m_strFilePath & m_strFileName5
            objValue = GetConfigValue(strFilePath, "intDataSourceType", False)
            If Not IsDBNull(objValue) Then
                If objValue <> Nothing Then
                    strTemp = Trim(objValue.ToString)
                    If strTemp = "1" Then
                        RadioE1.Checked = False
                        RadioE2.Checked = True
                    Else
                        RadioE2.Checked = False
                        RadioE1.Checked = True
                    End If
                End If
            End If
            objValue = GetConfigValue(strFilePath, "LocalServerIP", False)
            If Not IsDBNull(objValue) Then
                If objValue <> Nothing Then
                    TextBoxE1.Text = objValue.ToString
                End If
            End If
            objValue = GetConfigValue(strFilePath, "SERVER_DBPSW", False)
            If Not IsDBNull(objValue) Then
                If objValue <> Nothing Then
                    TextBoxE2.Text = objValue.ToString
                End If
            End If
            objValue = GetConfigValue(strFilePath, "address", True)
            If Not IsDBNull(objValue) Then
                If objValue <> Nothing Then
                    strTemp = Trim(objValue.ToString)
                    TextBoxE3.Text = strTemp
                End If
            End If
            objValue = GetConfigValue(strFilePath, "ChainNo", False)
            If Not IsDBNull(objValue) Then
                If objValue <> Nothing Then
                    TextBoxE4.Text = objValue.ToString
                End If
            End If
            If RadioE1.Checked Then
                GroupBoxE2.Enabled = True
                GroupBoxE3.Enabled = False
            Else
                GroupBoxE3.Enabled = True
                GroupBoxE2.Enabled = False
            End If
        End If
        ' Section F uses the shared names for the server, data source and address, but reads the
        ' password from ServerDBPswd and the chain number from LocalChainNo where the other
        ' sections use SERVER_DBPSW and ChainNo.
        If ButtonF1.Enabled = True Then
            strFilePath = m_strFilePath & m_strFileName6
            objValue = GetConfigValue(strFilePath, "intDataSourceType", False)
            If Not IsDBNull(objValue) Then
                If objValue <> Nothing Then
                    strTemp = Trim(objValue.ToString)
                    If strTemp = "1" Then
                        RadioF1.Checked = False
                        RadioF2.Checked = True
                    Else
                        RadioF2.Checked = False
                        RadioF1.Checked = True
                    End If
                End If
            End If
            objValue = GetConfigValue(strFilePath, "LocalServerIP", False)
            If Not IsDBNull(objValue) Then
                If objValue <> Nothing Then
                    TextBoxF1.Text = objValue.ToString
                End If
            End If
            objValue = GetConfigValue(strFilePath, "ServerDBPswd", False)
            If Not IsDBNull(objValue) Then
                If objValue <> Nothing Then
                    TextBoxF2.Text = objValue.ToString
                End If
            End If
            objValue = GetConfigValue(strFilePath, "address", True)
            If Not IsDBNull(objValue) Then
                If objValue <> Nothing Then
                    strTemp = Trim(objValue.ToString)
                    TextBoxF3.Text = strTemp
                End If
            End If
            objValue = GetConfigValue(strFilePath, "LocalChainNo", False)
            If Not IsDBNull(objValue) Then
                If objValue <> Nothing Then
                    TextBoxF4.Text = objValue.ToString
                End If
            End If
            If RadioF1.Checked Then
                GroupBoxF2.Enabled = True
                GroupBoxF3.Enabled = False
            Else
                GroupBoxF3.Enabled = True
                GroupBoxF2.Enabled = False
            End If
        End If
        ' Keeps a normal run from falling through into ErrorHandler.
        Exit Sub
ErrorHandler:
        ' strFilePath still holds the path of the section that was being read, so the message
        ' names that file, and the sections before it stay loaded. Because the error is cleared
        ' and the Sub then ends normally, the caller gets no sign that loading stopped part way.
        MsgBox(strFilePath & vbCrLf & "参数读取失败！", MsgBoxStyle.Exclamation, "错误")
        Err.Clear()
    End Sub
#End Region

#Region "Save Configs"
    ''' <summary>
    ''' p_intAppID 0 saves every enabled section, while 1 to 6 saves only section A to F
    ''' respectively, and only if that section's button is enabled. A value above 6, or a chosen
    ''' section whose button is disabled, writes nothing. Paths are built the same way
    ''' LoadConfigFile builds them, from the same m_strFilePath.
    ''' </summary>
    Private Function SaveConfig(ByVal p_intAppID As Integer) As Boolean
        ' An error or a False result of any SetConfigValue call jumps straight out. Keys and
        ' applications already written stay written, nothing after them is written, a message
        ' names the file that failed and m_blnUpdateFlag is not set.
        On Error GoTo ErrorHandler

        ' Starts empty so that, at the end, an empty string means no section was saved. Each saved
        ' section appends one numbered line. ErrorHandler also shows it, so the user sees which
        ' sections were written before the failure.
        Dim strMsg As String = ""
        Dim strFilePath As String
        Dim strTemp As String

        SaveConfig = False
        ' Keys are written in a fixed order with address last. A failure part way through
        ' therefore leaves this file's earlier keys updated and the later ones untouched.
        If (p_intAppID = 0 Or p_intAppID = 1) And ButtonA1.Enabled = True Then
            strFilePath = m_strFilePath & m_strFileName1
            If Not SetConfigValue(strFilePath, "LocalServerIP", TextBoxA1.Text, False) Then GoTo ErrorHandler
            If Not SetConfigValue(strFilePath, "SERVER_DBPSW", TextBoxA2.Text, False) Then GoTo ErrorHandler
            If Not SetConfigValue(strFilePath, "ChainNo", TextBoxA4.Text, False) Then GoTo ErrorHandler
            ' The data source is written as "0" for RadioA1 and "1" otherwise, the encoding
            ' LoadConfigFile reads back, where only "1" selects the second radio.
            If RadioA1.Checked Then
                If Not SetConfigValue(strFilePath, "intDataSourceType", "0", False) Then GoTo ErrorHandler
            Else
                If Not SetConfigValue(strFilePath, "intDataSourceType", "1", False) Then GoTo ErrorHandler
            End If
            ' The address is trimmed before writing and passes True as the last argument, the same
            ' as when it is read.
            strTemp = Trim(TextBoxA3.Text)
            If Not SetConfigValue(strFilePath, "address", strTemp, True) Then GoTo ErrorHandler
            strMsg = strMsg & "1.酒店管理系统参数保存成功！" & vbCrLf
        End If
        ' Section B writes section A's keys plus ChainName from TextBoxB5.
        If (p_intAppID = 0 Or p_intAppID = 2) And ButtonB1.Enabled = True Then
            strFilePath = m_strFilePath & m_strFileName2
            If Not SetConfigValue(strFilePath, "LocalServerIP", TextBoxB1.Text, False) Then GoTo ErrorHandler
            If Not SetConfigValue(strFilePath, "SERVER_DBPSW", TextBoxB2.Text, False) Then GoTo ErrorHandler
            If Not SetConfigValue(strFilePath, "ChainNo", TextBoxB4.Text, False) Then GoTo ErrorHandler
            If Not SetConfigValue(strFilePath, "ChainName", TextBoxB5.Text, False) Then GoTo ErrorHandler
            If RadioB1.Checked Then
                If Not SetConfigValue(strFilePath, "intDataSourceType", "0", False) Then GoTo ErrorHandler
            Else
                If Not SetConfigValue(strFilePath, "intDataSourceType", "1", False) Then GoTo ErrorHandler
            End If
            strTemp = Trim(TextBoxB3.Text)
            If Not SetConfigValue(strFilePath, "address", strTemp, True) Then GoTo ErrorHandler
            strMsg = strMsg & "2.会员管理系统参数保存成功！" & vbCrLf
        End If
        ' The path choice below tests the field m_intAppId, not p_intAppID. A call with p_intAppID
        ' = 3 therefore does not by itself decide which of the two files section C writes.
        If (p_intAppID = 0 Or p_intAppID = 3) And ButtonC1.Enabled = True Then
            ' This must match the path rule in LoadConfigFile, or the values are written to a
            ' different file than the one they were read from.
            If m_intAppId = 3 Then
                strFilePath = m_strFilePath & m_strFileName3
            Else
                strFilePath = m_strFilePath & "VIPLibIF\" & m_strFileName3
            End If
            If Not SetConfigValue(strFilePath, "LocalServerIP", TextBoxC1.Text, False) Then GoTo ErrorHandler
            If Not SetConfigValue(strFilePath, "SERVER_DBPSW", TextBoxC2.Text, False) Then GoTo ErrorHandler
            If Not SetConfigValue(strFilePath, "ChainNo", TextBoxC4.Text, False) Then GoTo ErrorHandler
            If Not SetConfigValue(strFilePath, "ChainName", TextBoxC5.Text, False) Then GoTo ErrorHandler
            If RadioC1.Checked Then
                If Not SetConfigValue(strFilePath, "intDataSourceType", "0", False) Then GoTo ErrorHandler
            Else
                If Not SetConfigValue(strFilePath, "intDataSourceType", "1", False) Then GoTo ErrorHandler
            End If
            strTemp = Trim(TextBoxC3.Text)
            If Not SetConfigValue(strFilePath, "address", strTemp, True) Then GoTo ErrorHandler
            strMsg = strMsg & "3.会员接口系统参数保存成功！" & vbCrLf
        End If
        ' Section D writes section A's keys plus the state of CheckBoxD1.
        If (p_intAppID = 0 Or p_intAppID = 4) And ButtonD1.Enabled = True Then
            strFilePath = m_strFilePath & m_strFileName4
            If Not SetConfigValue(strFilePath, "LocalServerIP", TextBoxD1.Text, False) Then GoTo ErrorHandler
            If Not SetConfigValue(strFilePath, "SERVER_DBPSW", TextBoxD2.Text, False) Then GoTo ErrorHandler
            If Not SetConfigValue(strFilePath, "ChainNo", TextBoxD4.Text, False) Then GoTo ErrorHandler

            If RadioD1.Checked Then
                If Not SetConfigValue(strFilePath, "intDataSourceType", "0", False) Then GoTo ErrorHandler
            Else
                If Not SetConfigValue(strFilePath, "intDataSourceType", "1", False) Then GoTo ErrorHandler
            End If
            ' Stored as "1" or "0" to match the test in LoadConfigFile.
            If CheckBoxD1.Checked Then
                If Not SetConfigValue(strFilePath, "blnLoadCanSelChain", "1", False) Then GoTo ErrorHandler
            Else
                If Not SetConfigValue(strFilePath, "blnLoadCanSelChain", "0", False) Then GoTo ErrorHandler
            End If

            strTemp = Trim(TextBoxD3.Text)
            If Not SetConfigValue(strFilePath, "address", strTemp, True) Then GoTo ErrorHandler
            strMsg = strMsg & "4.集团查询系统参数保存成功！" & vbCrLf
        End If
        ' Section E writes exactly the keys of section A.
        If (p_intAppID = 0 Or p_intAppID = 5) And ButtonE1.Enabled = True Then
            strFilePath = m_strFilePath & m_strFileName5
            If Not SetConfigValue(strFilePath, "LocalServerIP", TextBoxE1.Text, False) Then GoTo ErrorHandler
            If Not SetConfigValue(strFilePath, "SERVER_DBPSW", TextBoxE2.Text, False) Then GoTo ErrorHandler
            If Not SetConfigValue(strFilePath, "ChainNo", TextBoxE4.Text, False) Then GoTo ErrorHandler

            If RadioE1.Checked Then
                If Not SetConfigValue(strFilePath, "intDataSourceType", "0", False) Then GoTo ErrorHandler
            Else
                If Not SetConfigValue(strFilePath, "intDataSourceType", "1", False) Then GoTo ErrorHandler
            End If

            strTemp = Trim(TextBoxE3.Text)
            If Not SetConfigValue(strFilePath, "address", strTemp, True) Then GoTo ErrorHandler
            strMsg = strMsg & "5.部门营业系统参数保存成功！" & vbCrLf
        End If
        ' Section F writes no ChainName, and its server address, data source and address keys use
        ' the shared names.
        If (p_intAppID = 0 Or p_intAppID = 6) And ButtonF1.Enabled = True Then
            strFilePath = m_strFilePath & m_strFileName6
            If Not SetConfigValue(strFilePath, "LocalServerIP", TextBoxF1.Text, False) Then GoTo ErrorHandler
            ' These key names must stay equal to the ones LoadConfigFile reads for the sixth
            ' application. If only one side changes, the saved value is never shown again.
            If Not SetConfigValue(strFilePath, "ServerDBPswd", TextBoxF2.Text, False) Then GoTo ErrorHandler
            If Not SetConfigValue(strFilePath, "LocalChainNo", TextBoxF4.Text, False) Then GoTo ErrorHandler
            If RadioF1.Checked Then
                If Not SetConfigValue(strFilePath, "intDataSourceType", "0", False) Then GoTo ErrorHandler
            Else
                If Not SetConfigValue(strFilePath, "intDataSourceType", "1", False) Then GoTo ErrorHandler
            End If

            strTemp = Trim(TextBoxF3.Text)
            If Not SetConfigValue(strFilePath, "address", strTemp, True) Then GoTo ErrorHandler
            strMsg = strMsg & "6.分单打印系统参数保存成功！" & vbCrLf
        End If
        ' Example: p_intAppID = 0 with only A and C enabled gives two lines in one box and sets
        ' m_blnUpdateFlag. If nothing matched, neither the box appears nor the flag changes.
        If strMsg.Length > 0 Then
            MsgBox(strMsg, MsgBoxStyle.Information, "提示")
            m_blnUpdateFlag = True
        End If
        ' Keeps a successful run out of ErrorHandler.
        Exit Function
ErrorHandler:
        MsgBox(strMsg & strFilePath & vbCrLf & "参数保存失败！", MsgBoxStyle.Exclamation, "错误")
        Err.Clear()
    End Function
#End Region

    '控件事件
#Region "Control Events"
    Private Sub RadioA1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioA1.CheckedChanged
        ' While m_blnIsFirstRef is set, changes made by loading must not toggle the groups.
        ' LoadConfigFile sets them itself after filling each section.
        If m_blnIsFirstRef Then Exit Sub
        ' The Else branch runs when RadioA1 is cleared because RadioA2 was picked. It sets the
        ' same group state as RadioA2's own handler, so the order in which the two events arrive
        ' does not matter.
        If RadioA1.Checked Then
            GroupBoxA2.Enabled = True
            GroupBoxA3.Enabled = False
        Else
            GroupBoxA3.Enabled = True
            GroupBoxA2.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Mirror of RadioA1's handler: when this button is checked, GroupBoxA3 becomes the active
    ''' group and GroupBoxA2 is disabled.
    ''' </summary>
    Private Sub RadioA2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioA2.CheckedChanged
        If m_blnIsFirstRef Then Exit Sub
        If RadioA2.Checked Then
            GroupBoxA3.Enabled = True
            GroupBoxA2.Enabled = False
        Else
            GroupBoxA2.Enabled = True
            GroupBoxA3.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Section B follows the same rule: RadioB1 enables GroupBoxB2 and its partner enables
    ''' GroupBoxB3, the same state LoadConfigFile sets after reading section B.
    ''' </summary>
    Private Sub RadioB1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioB1.CheckedChanged
        If m_blnIsFirstRef Then Exit Sub
        If RadioB1.Checked Then
            GroupBoxB2.Enabled = True
            GroupBoxB3.Enabled = False
        Else
            GroupBoxB3.Enabled = True
            GroupBoxB2.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Paired with RadioB1's handler. Whichever of the two fires last, the B groups end in the same
    ''' state.
    ''' </summary>
    Private Sub RadioB2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioB2.CheckedChanged
        If m_blnIsFirstRef Then Exit Sub
        If RadioB2.Checked Then
            GroupBoxB3.Enabled = True
            GroupBoxB2.Enabled = False
        Else
            GroupBoxB2.Enabled = True
            GroupBoxB3.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' The handler switches only the groups. Which of section C's two file paths is used is decided
    ''' at load and save time from m_intAppId.
    ''' </summary>
    Private Sub RadioC1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioC1.CheckedChanged
        If m_blnIsFirstRef Then Exit Sub
        If RadioC1.Checked Then
            GroupBoxC2.Enabled = True
            GroupBoxC3.Enabled = False
        Else
            GroupBoxC3.Enabled = True
            GroupBoxC2.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Partner of RadioC1's handler, giving the C groups the same result when the selection moves
    ''' either way.
    ''' </summary>
    Private Sub RadioC2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioC2.CheckedChanged
        If m_blnIsFirstRef Then Exit Sub
        If RadioC2.Checked Then
            GroupBoxC3.Enabled = True
            GroupBoxC2.Enabled = False
        Else
            GroupBoxC2.Enabled = True
            GroupBoxC3.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Switching the D groups does not change CheckBoxD1, whose state is saved separately under
    ''' blnLoadCanSelChain.
    ''' </summary>
    Private Sub RadioD1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioD1.CheckedChanged
        If m_blnIsFirstRef Then Exit Sub
        If RadioD1.Checked Then
            GroupBoxD2.Enabled = True
            GroupBoxD3.Enabled = False
        Else
            GroupBoxD3.Enabled = True
            GroupBoxD2.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Partner of RadioD1's handler. Both branches here keep exactly one of GroupBoxD2 and
    ''' GroupBoxD3 enabled.
    ''' </summary>
    Private Sub RadioD2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioD2.CheckedChanged
        If m_blnIsFirstRef Then Exit Sub
        If RadioD2.Checked Then
            GroupBoxD3.Enabled = True
            GroupBoxD2.Enabled = False
        Else
            GroupBoxD2.Enabled = True
            GroupBoxD3.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Section E uses the same rule. The switch changes only the form until SaveConfig writes
    ''' intDataSourceType.
    ''' </summary>
    Private Sub RadioE1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioE1.CheckedChanged
        If m_blnIsFirstRef Then Exit Sub
        If RadioE1.Checked Then
            GroupBoxE2.Enabled = True
            GroupBoxE3.Enabled = False
        Else
            GroupBoxE3.Enabled = True
            GroupBoxE2.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Partner of RadioE1's handler, so the E groups end in the same state whichever event comes
    ''' last.
    ''' </summary>
    Private Sub RadioE2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioE2.CheckedChanged
        If m_blnIsFirstRef Then Exit Sub
        If RadioE2.Checked Then
            GroupBoxE3.Enabled = True
            GroupBoxE2.Enabled = False
        Else
            GroupBoxE2.Enabled = True
            GroupBoxE3.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' When RadioF2 is selected and RadioF1 is cleared as a result, the Else branch here enables
    ''' GroupBoxF3 and disables GroupBoxF2.
    ''' </summary>
    Private Sub RadioF1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioF1.CheckedChanged
        If m_blnIsFirstRef Then Exit Sub
        If RadioF1.Checked Then
            GroupBoxF2.Enabled = True
            GroupBoxF3.Enabled = False
        Else
            GroupBoxF3.Enabled = True
            GroupBoxF2.Enabled = False
        End If
    End Sub
#End Region

End Class
