' When the form loads, it opens on the tab chosen by the application id, checks which of six
' config files exist under m_strFilePath, and then loads the configuration. Each file that is
' found enables its lettered pair of buttons and its group boxes 1 and 4. Each file that is
' missing disables them. Any runtime error is cleared silently.
Partial Public Class frmConfig
    Inherits System.Windows.Forms.Form


    Private Sub frmConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An error jumps to err_proc and is cleared, so LoadConfigFile and the flag resets are
        ' skipped after a failure.
        On Error GoTo err_proc

        ' m_intAppId is 1-based: an id of 2 selects tab index 1. Zero, negative or too-large ids
        ' keep the designer's default tab.
        If m_intAppId > 0 And m_intAppId <= TabControl1.TabCount Then
            TabControl1.SelectedIndex = m_intAppId - 1
        End If
        GetConfigFileExist()
        LoadConfigFile()
        ' Both flags are reset only when the file check and the load finish without error.
        m_blnIsFirstRef = False
        m_blnUpdateFlag = False
        Exit Sub
err_proc:
        Err.Clear()
    End Sub

    Private Sub GetConfigFileExist()
        On Error GoTo err_proc2
        Dim strFileName As String

        ' A trailing backslash is added so the file names can be appended directly: "C:\cfg"
        ' becomes "C:\cfg\". An empty path stays empty.
        If m_strFilePath.Length > 0 AndAlso Mid(m_strFilePath, m_strFilePath.Length) <> "\" Then
            m_strFilePath = m_strFilePath & "\"
        End If

        If FindConfigFile(m_strFilePath & m_strFileName1) Then
            ButtonA1.Enabled = True
            ButtonA2.Enabled = True
            GroupBoxA1.Enabled = True
            GroupBoxA4.Enabled = True
        Else
            ButtonA1.Enabled = False
            ButtonA2.Enabled = False
            GroupBoxA1.Enabled = False
            GroupBoxA4.Enabled = False
        End If

        If FindConfigFile(m_strFilePath & m_strFileName2) Then
            ButtonB1.Enabled = True
            ButtonB2.Enabled = True
            GroupBoxB1.Enabled = True
            GroupBoxB4.Enabled = True
        Else
            ButtonB1.Enabled = False
            ButtonB2.Enabled = False
            GroupBoxB1.Enabled = False
            GroupBoxB4.Enabled = False
        End If

        ' Only application id 3 finds the third file in the base folder. Every other id looks in
        ' the VIPLibIF subfolder.
        If m_intAppId = 3 Then
            strFileName = m_strFilePath & m_strFileName3
        Else
            strFileName = m_strFilePath & "VIPLibIF\" & m_strFileName3
        End If

        If FindConfigFile(strFileName) Then
            ButtonC1.Enabled = True
            ButtonC2.Enabled = True
            GroupBoxC1.Enabled = True
            GroupBoxC4.Enabled = True
        Else
            ButtonC1.Enabled = False
            ButtonC2.Enabled = False
            GroupBoxC1.Enabled = False
            GroupBoxC4.Enabled = False
        End If


        If FindConfigFile(m_strFilePath & m_strFileName4) Then
            ButtonD1.Enabled = True
            ButtonD2.Enabled = True
            GroupBoxD1.Enabled = True
            GroupBoxD4.Enabled = True
        Else
            ButtonD1.Enabled = False
            ButtonD2.Enabled = False
            GroupBoxD1.Enabled = False
            GroupBoxD4.Enabled = False
        End If

        If FindConfigFile(m_strFilePath & m_strFileName5) Then
            ButtonE1.Enabled = True
            ButtonE2.Enabled = True
            GroupBoxE1.Enabled = True
            GroupBoxE4.Enabled = True
        Else
            ButtonE1.Enabled = False
            ButtonE2.Enabled = False
            GroupBoxE1.Enabled = False
            GroupBoxE4.Enabled = False
        End If

        If FindConfigFile(m_strFilePath & m_strFileName6) Then
            ButtonF1.Enabled = True
            ButtonF2.Enabled = True
            GroupBoxF1.Enabled = True
            GroupBoxF4.Enabled = True
        Else
            ButtonF1.Enabled = False
            ButtonF2.Enabled = False
            GroupBoxF1.Enabled = False
            GroupBoxF4.Enabled = False
        End If
        Exit Sub
' An error here leaves the controls for the files not yet checked in their previous state.
err_proc2:
        Err.Clear()
    End Sub


End Class
