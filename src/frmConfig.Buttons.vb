' Handles the buttons of a six-tab configuration form. Its tabs, A to F in tab order, each hold
' four text boxes, two radio buttons and a save button. A shared per-tab button copies the
' selected tab's fields onto each other tab whose save button is enabled, then calls
' SaveConfig(0), while each tab's own save button calls SaveConfig with 1 to 6. RadioF2 switches
' which of two group boxes is editable unless m_blnIsFirstRef is set. ButtonA0 restores a config
' file from its backup through CopyFileToFile, and Button1 or Esc closes the form.
Partial Public Class frmConfig
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on both checking and unchecking, so each run leaves the two group boxes in opposite
    ''' states: checked enables GroupBoxF3 and disables GroupBoxF2, and unchecked does the reverse.
    ''' </summary>
    Private Sub RadioF2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioF2.CheckedChanged
        ' While m_blnIsFirstRef is True, the group boxes keep whatever state they had, so setting
        ' RadioF2 then changes neither of them.
        If m_blnIsFirstRef Then Exit Sub
        If RadioF2.Checked Then
            GroupBoxF3.Enabled = True
            GroupBoxF2.Enabled = False
        Else
            GroupBoxF2.Enabled = True
            GroupBoxF3.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Closes the form without calling SaveConfig, as the Esc key does in frmConfig_KeyDown.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' KeyPreview is set, so Esc reaches the form from any control and closes it as Button1 does.
    ''' </summary>
    Private Sub frmConfig_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Escape Then
            Me.Close()
        End If
    End Sub

#Region "设置本页参数给所有的页面"
    ''' <summary>
    ''' One handler serves all six ButtonX2 buttons and ignores the sender; the source tab comes
    ''' only from TabControl1.SelectedIndex.
    ''' </summary>
    Private Sub ButtonA2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonA2.Click, ButtonB2.Click, ButtonC2.Click, ButtonD2.Click, ButtonE2.Click, ButtonF2.Click
        ' Tab indexes 0 to 5 map to letters A to F. For example, with index 2 selected, C's four
        ' texts and two radio states go to A, B, D, E and F, skipping any tab whose ButtonX1 is
        ' disabled. Any other index copies nothing but still reaches SaveConfig(0).
        Select Case TabControl1.SelectedIndex
            Case 0
                ' A disabled save button marks a tab that is left untouched, and the same check
                ' guards every target tab below.
                If ButtonB1.Enabled = True Then
                    TextBoxB1.Text = TextBoxA1.Text
                    TextBoxB2.Text = TextBoxA2.Text
                    TextBoxB3.Text = TextBoxA3.Text
                    TextBoxB4.Text = TextBoxA4.Text
                    ' Both radio states are copied because setting one to False does not check its
                    ' partner; copying the pair keeps the target matching the source.
                    RadioB1.Checked = RadioA1.Checked
                    RadioB2.Checked = RadioA2.Checked
                End If
                If ButtonC1.Enabled = True Then
                    TextBoxC1.Text = TextBoxA1.Text
                    TextBoxC2.Text = TextBoxA2.Text
                    TextBoxC3.Text = TextBoxA3.Text
                    TextBoxC4.Text = TextBoxA4.Text
                    RadioC1.Checked = RadioA1.Checked
                    RadioC2.Checked = RadioA2.Checked
                End If
                If ButtonD1.Enabled = True Then
                    TextBoxD1.Text = TextBoxA1.Text
                    TextBoxD2.Text = TextBoxA2.Text
                    TextBoxD3.Text = TextBoxA3.Text
                    TextBoxD4.Text = TextBoxA4.Text
                    RadioD1.Checked = RadioA1.Checked
                    RadioD2.Checked = RadioA2.Checked
                End If
                If ButtonE1.Enabled = True Then
                    TextBoxE1.Text = TextBoxA1.Text
                    TextBoxE2.Text = TextBoxA2.Text
                    TextBoxE3.Text = TextBoxA3.Text
                    TextBoxE4.Text = TextBoxA4.Text
                    RadioE1.Checked = RadioA1.Checked
                    RadioE2.Checked = RadioA2.Checked
                End If
                If ButtonF1.Enabled = True Then
                    TextBoxF1.Text = TextBoxA1.Text
                    TextBoxF2.Text = TextBoxA2.Text
                    TextBoxF3.Text = TextBoxA3.Text
                    TextBoxF4.Text = TextBoxA4.Text
                    RadioF1.Checked = RadioA1.Checked
                    ' A change here raises RadioF2_CheckedChanged, which re-toggles GroupBoxF2 and
                    ' GroupBoxF3 unless m_blnIsFirstRef is set.
                    RadioF2.Checked = RadioA2.Checked
                End If
            ' Same pattern as the tab A branch, with tab B as the source and tab A among the
            ' targets.
            Case 1
                If ButtonA1.Enabled = True Then
                    TextBoxA1.Text = TextBoxB1.Text
                    TextBoxA2.Text = TextBoxB2.Text
                    TextBoxA3.Text = TextBoxB3.Text
                    TextBoxA4.Text = TextBoxB4.Text
                    RadioA1.Checked = RadioB1.Checked
                    RadioA2.Checked = RadioB2.Checked
                End If
                If ButtonC1.Enabled = True Then
                    TextBoxC1.Text = TextBoxB1.Text
                    TextBoxC2.Text = TextBoxB2.Text
                    TextBoxC3.Text = TextBoxB3.Text
                    TextBoxC4.Text = TextBoxB4.Text
                    RadioC1.Checked = RadioB1.Checked
                    RadioC2.Checked = RadioB2.Checked
                End If
                If ButtonD1.Enabled = True Then
                    TextBoxD1.Text = TextBoxB1.Text
                    TextBoxD2.Text = TextBoxB2.Text
                    TextBoxD3.Text = TextBoxB3.Text
                    TextBoxD4.Text = TextBoxB4.Text
                    RadioD1.Checked = RadioB1.Checked
                    RadioD2.Checked = RadioB2.Checked
                End If
                If ButtonE1.Enabled = True Then
                    TextBoxE1.Text = TextBoxB1.Text
                    TextBoxE2.Text = TextBoxB2.Text
                    TextBoxE3.Text = TextBoxB3.Text
                    TextBoxE4.Text = TextBoxB4.Text
                    RadioE1.Checked = RadioB1.Checked
                    RadioE2.Checked = RadioB2.Checked
                End If
                If ButtonF1.Enabled = True Then
                    TextBoxF1.Text = TextBoxB1.Text
                    TextBoxF2.Text = TextBoxB2.Text
                    TextBoxF3.Text = TextBoxB3.Text
                    TextBoxF4.Text = TextBoxB4.Text
                    RadioF1.Checked = RadioB1.Checked
                    ' Because the source here is not tab F, this assignment can also raise
                    ' RadioF2_CheckedChanged.
                    RadioF2.Checked = RadioB2.Checked
                End If
            Case 2
                If ButtonA1.Enabled = True Then
                    TextBoxA1.Text = TextBoxC1.Text
                    TextBoxA2.Text = TextBoxC2.Text
                    TextBoxA3.Text = TextBoxC3.Text
                    TextBoxA4.Text = TextBoxC4.Text
                    RadioA1.Checked = RadioC1.Checked
                    RadioA2.Checked = RadioC2.Checked
                End If
                If ButtonB1.Enabled = True Then
                    TextBoxB1.Text = TextBoxC1.Text
                    TextBoxB2.Text = TextBoxC2.Text
                    TextBoxB3.Text = TextBoxC3.Text
                    TextBoxB4.Text = TextBoxC4.Text
                    RadioB1.Checked = RadioC1.Checked
                    RadioB2.Checked = RadioC2.Checked
                End If
                If ButtonD1.Enabled = True Then
                    TextBoxD1.Text = TextBoxC1.Text
                    TextBoxD2.Text = TextBoxC2.Text
                    TextBoxD3.Text = TextBoxC3.Text
                    TextBoxD4.Text = TextBoxC4.Text
                    RadioD1.Checked = RadioC1.Checked
                    RadioD2.Checked = RadioC2.Checked
                End If
                If ButtonE1.Enabled = True Then
                    TextBoxE1.Text = TextBoxC1.Text
                    TextBoxE2.Text = TextBoxC2.Text
                    TextBoxE3.Text = TextBoxC3.Text
                    TextBoxE4.Text = TextBoxC4.Text
                    RadioE1.Checked = RadioC1.Checked
                    RadioE2.Checked = RadioC2.Checked
                End If
                If ButtonF1.Enabled = True Then
                    TextBoxF1.Text = TextBoxC1.Text
                    TextBoxF2.Text = TextBoxC2.Text
                    TextBoxF3.Text = TextBoxC3.Text
                    TextBoxF4.Text = TextBoxC4.Text
                    RadioF1.Checked = RadioC1.Checked
                    RadioF2.Checked = RadioC2.Checked
                End If
            Case 3
                If ButtonA1.Enabled = True Then
                    TextBoxA1.Text = TextBoxD1.Text
                    TextBoxA2.Text = TextBoxD2.Text
                    TextBoxA3.Text = TextBoxD3.Text
                    TextBoxA4.Text = TextBoxD4.Text
                    RadioA1.Checked = RadioD1.Checked
                    RadioA2.Checked = RadioD2.Checked
                End If
                If ButtonB1.Enabled = True Then
                    TextBoxB1.Text = TextBoxD1.Text
                    TextBoxB2.Text = TextBoxD2.Text
                    TextBoxB3.Text = TextBoxD3.Text
                    TextBoxB4.Text = TextBoxD4.Text
                    RadioB1.Checked = RadioD1.Checked
                    RadioB2.Checked = RadioD2.Checked
                End If
                If ButtonC1.Enabled = True Then
                    TextBoxC1.Text = TextBoxD1.Text
                    TextBoxC2.Text = TextBoxD2.Text
                    TextBoxC3.Text = TextBoxD3.Text
                    TextBoxC4.Text = TextBoxD4.Text
                    RadioC1.Checked = RadioD1.Checked
                    RadioC2.Checked = RadioD2.Checked
                End If
                If ButtonE1.Enabled = True Then
                    TextBoxE1.Text = TextBoxD1.Text
                    TextBoxE2.Text = TextBoxD2.Text
                    TextBoxE3.Text = TextBoxD3.Text
                    TextBoxE4.Text = TextBoxD4.Text
                    RadioE1.Checked = RadioD1.Checked
                    RadioE2.Checked = RadioD2.Checked
                End If
                If ButtonF1.Enabled = True Then
                    TextBoxF1.Text = TextBoxD1.Text
                    TextBoxF2.Text = TextBoxD2.Text
                    TextBoxF3.Text = TextBoxD3.Text
                    TextBoxF4.Text = TextBoxD4.Text
                    RadioF1.Checked = RadioD1.Checked
                    RadioF2.Checked = RadioD2.Checked
                End If
            Case 4
                If ButtonA1.Enabled = True Then
                    TextBoxA1.Text = TextBoxE1.Text
                    TextBoxA2.Text = TextBoxE2.Text
                    TextBoxA3.Text = TextBoxE3.Text
                    TextBoxA4.Text = TextBoxE4.Text
                    RadioA1.Checked = RadioE1.Checked
                    RadioA2.Checked = RadioE2.Checked
                End If
                If ButtonB1.Enabled = True Then
                    TextBoxB1.Text = TextBoxE1.Text
                    TextBoxB2.Text = TextBoxE2.Text
                    TextBoxB3.Text = TextBoxE3.Text
                    TextBoxB4.Text = TextBoxE4.Text
                    RadioB1.Checked = RadioE1.Checked
                    RadioB2.Checked = RadioE2.Checked
                End If
                If ButtonC1.Enabled = True Then
                    TextBoxC1.Text = TextBoxE1.Text
                    TextBoxC2.Text = TextBoxE2.Text
                    TextBoxC3.Text = TextBoxE3.Text
                    TextBoxC4.Text = TextBoxE4.Text
                    RadioC1.Checked = RadioE1.Checked
                    RadioC2.Checked = RadioE2.Checked
                End If
                If ButtonD1.Enabled = True Then
                    TextBoxD1.Text = TextBoxE1.Text
                    TextBoxD2.Text = TextBoxE2.Text
                    TextBoxD3.Text = TextBoxE3.Text
                    TextBoxD4.Text = TextBoxE4.Text
                    RadioD1.Checked = RadioE1.Checked
                    RadioD2.Checked = RadioE2.Checked
                End If
                If ButtonF1.Enabled = True Then
                    TextBoxF1.Text = TextBoxE1.Text
                    TextBoxF2.Text = TextBoxE2.Text
                    TextBoxF3.Text = TextBoxE3.Text
                    TextBoxF4.Text = TextBoxE4.Text
                    RadioF1.Checked = RadioE1.Checked
                    RadioF2.Checked = RadioE2.Checked
                End If
            ' With tab F as the source, RadioF2 is only read, so this branch does not raise
            ' RadioF2_CheckedChanged.
            Case 5
                If ButtonA1.Enabled = True Then
                    TextBoxA1.Text = TextBoxF1.Text
                    TextBoxA2.Text = TextBoxF2.Text
                    TextBoxA3.Text = TextBoxF3.Text
                    TextBoxA4.Text = TextBoxF4.Text
                    RadioA1.Checked = RadioF1.Checked
                    RadioA2.Checked = RadioF2.Checked
                End If
                If ButtonB1.Enabled = True Then
                    TextBoxB1.Text = TextBoxF1.Text
                    TextBoxB2.Text = TextBoxF2.Text
                    TextBoxB3.Text = TextBoxF3.Text
                    TextBoxB4.Text = TextBoxF4.Text
                    RadioB1.Checked = RadioF1.Checked
                    RadioB2.Checked = RadioF2.Checked
                End If
                If ButtonC1.Enabled = True Then
                    TextBoxC1.Text = TextBoxF1.Text
                    TextBoxC2.Text = TextBoxF2.Text
                    TextBoxC3.Text = TextBoxF3.Text
                    TextBoxC4.Text = TextBoxF4.Text
                    RadioC1.Checked = RadioF1.Checked
                    RadioC2.Checked = RadioF2.Checked
                End If
                If ButtonD1.Enabled = True Then
                    TextBoxD1.Text = TextBoxF1.Text
                    TextBoxD2.Text = TextBoxF2.Text
                    TextBoxD3.Text = TextBoxF3.Text
                    TextBoxD4.Text = TextBoxF4.Text
                    RadioD1.Checked = RadioF1.Checked
                    RadioD2.Checked = RadioF2.Checked
                End If
                If ButtonE1.Enabled = True Then
                    TextBoxE1.Text = TextBoxF1.Text
                    TextBoxE2.Text = TextBoxF2.Text
                    TextBoxE3.Text = TextBoxF3.Text
                    TextBoxE4.Text = TextBoxF4.Text
                    RadioE1.Checked = RadioF1.Checked
                    RadioE2.Checked = RadioF2.Checked
                End If
        End Select
        ' Runs after the copying for every selected index and passes 0 instead of a tab number.
        ' The per-tab buttons below pass one more than their tab index; for example, ButtonC1, on
        ' tab index 2, passes 3.
        Me.SaveConfig(0)
    End Sub

    ''' <summary>
    ''' Code 1 stands for tab A, and the codes run up to 6 for tab F.
    ''' </summary>
    Private Sub ButtonA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonA1.Click
        Me.SaveConfig(1)
    End Sub

    Private Sub ButtonB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonB1.Click
        Me.SaveConfig(2)
    End Sub

    Private Sub ButtonC1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonC1.Click
        Me.SaveConfig(3)
    End Sub

    Private Sub ButtonD1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonD1.Click
        Me.SaveConfig(4)
    End Sub

    Private Sub ButtonE1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonE1.Click
        Me.SaveConfig(5)
    End Sub

    Private Sub ButtonF1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF1.Click
        Me.SaveConfig(6)
    End Sub
#End Region

    ''' <summary>
    ''' CopyFileToFile already turns copy errors into False, so this handler catches errors raised
    ''' around the call, such as from MsgBox.
    ''' </summary>
    Private Sub ButtonA0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonA0.Click
        On Error GoTo ErrHandler
        ' Both names are relative, so they resolve against the process's current directory, which
        ' is not necessarily the executable's folder. The .bak file is the source, copied onto the
        ' live config name.
        If Me.CopyFileToFile("HotelRoomT6.exe.config.bak", "HotelRoomT6.exe.config") Then
            ' An Information box shows on success. The Exclamation box below covers any False
            ' result, including a missing backup or a target that is in use.
            MsgBox("已陈功修复酒店软件配置文件！", MsgBoxStyle.Information, "提示")
        Else
            MsgBox("修复酒店软件配置文件失败！请确认是否已退出酒店软件！", MsgBoxStyle.Exclamation, "错误")
        End If
        Exit Sub
ErrHandler:
        ' Clears the error so it is not left in Err after the click handler returns; the user sees
        ' no message in this case.
        Err.Clear()
    End Sub

#Region "拷贝文件到文件"
    ''' <summary>
    ''' Copies p_strFileName1 onto p_strFileName2 and reports the outcome as a Boolean instead of
    ''' raising, so callers cannot tell why a copy failed.
    ''' </summary>
    Private Function CopyFileToFile(ByVal p_strFileName1 As String, ByVal p_strFileName2 As String) As Boolean
        On Error GoTo ErrHandler

        ' The result is set to False before the copy, so an error that jumps to ErrHandler leaves
        ' False as the return value.
        CopyFileToFile = False
        FileCopy(p_strFileName1, p_strFileName2)
        ' Reached only when FileCopy raised no error.
        CopyFileToFile = True

        Exit Function
ErrHandler:
        ' Clearing Err hides the failure from the caller, which sees only the False return value.
        Err.Clear()
    End Function
#End Region
End Class
