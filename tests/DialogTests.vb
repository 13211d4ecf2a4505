''' <summary>
''' The settings dialog, opened as a host opens it through AppConfig.ShowConfig.
''' </summary>
Public Class DialogTests
    ''' <summary>
    ''' Each test instance gets a fresh folder, which the dialog is pointed at as the place to find
    ''' every application's config file.
    ''' </summary>
    Private ReadOnly folder As String = NewFolder()
    ''' <summary>
    ''' The driver records the message boxes shown during Run in Messages, and ClosedByDriver
    ''' reports whether the driver had to close the dialog itself.
    ''' </summary>
    Private ReadOnly driver As New Driver()

    Private Function FileOf(ByVal name As String) As String
        Return Path.Combine(folder, name)
    End Function

    ''' <summary>
    ''' Control names use "?" for the tab letter A to F; passing "" as the tab leaves a full name
    ''' such as "TextBoxD1" as it is.
    ''' </summary>
    Private Shared Function Find(ByVal dialog As Form, ByVal name As String, ByVal tab As String) As Control
        Return Driver.Find(Of Control)(dialog, name.Replace("?", tab))
    End Function

    ''' <summary>Whether a tab's save and apply buttons and its mode and chain groups are enabled.</summary>
    Private Shared Function Usability(ByVal dialog As Form, ByVal tab As String) As String
        ' Gives one digit per control, so "1111" means the tab is fully usable and "0000" means it
        ' was disabled.
        Return String.Concat(From name In {"Button?1", "Button?2", "GroupBox?1", "GroupBox?4"}
                             Select If(Find(dialog, name, tab).Enabled, "1", "0"))
    End Function

    ''' <summary>A tab's mode, whether its local and remote groups are enabled, and its four fields.</summary>
    Private Shared Function Display(ByVal dialog As Form, ByVal tab As String) As String
        ' The remote radio is checked first, and neither radio checked gives "none".
        Dim mode As String = If(CType(Find(dialog, "Radio?2", tab), RadioButton).Checked, "remote",
                                If(CType(Find(dialog, "Radio?1", tab), RadioButton).Checked, "local", "none"))
        Return String.Join("|", mode, Find(dialog, "GroupBox?2", tab).Enabled, Find(dialog, "GroupBox?3", tab).Enabled,
                           Find(dialog, "TextBox?1", tab).Text, Find(dialog, "TextBox?2", tab).Text,
                           Find(dialog, "TextBox?3", tab).Text, Find(dialog, "TextBox?4", tab).Text)
    End Function

    <Theory>
    <InlineData(4, 3)>
    <InlineData(7, 0)>
    Public Sub ShowConfigSelectsTheApplicationsTabAndReturnsFalseWithoutSaving(ByVal appId As Integer, ByVal tab As Integer)
        Dim selected As Integer = -1
        ' Run returns what ShowConfig returned and calls the callback with the open dialog. Here
        ' appId 4 selects index 3, while 7, past the six tabs, selects index 0.
        Assert.False(driver.Run(folder, appId, Sub(d) selected = Driver.Find(Of TabControl)(d, "TabControl1").SelectedIndex))
        Assert.Equal(tab, selected)
    End Sub

    <Fact>
    Public Sub OpeningDisablesTabsWhoseFileIsMissingOrNotXml()
        ' Tabs A to F read, in order, HotelRoomT6, VipApp, VIPLibIF\VIPIntF, HRGPReport,
        ' TDepartPos and TDepartPrint. Here only A and C have valid XML; B is not XML and D to F
        ' are missing.
        WriteConfig(FileOf("HotelRoomT6.exe.Config"), "a")
        File.WriteAllText(FileOf("VipApp.exe.Config"), "not xml")
        WriteConfig(Path.Combine(folder, "VIPLibIF", "VIPIntF.exe.Config"), "a")
        Dim usable As String = ""
        driver.Run(folder, 1, Sub(d) usable = String.Join(" ", From tab In {"A", "B", "C", "D", "E", "F"} Select Usability(d, tab)))
        Assert.Equal("1111 0000 1111 0000 0000 0000", usable)
    End Sub

    <Theory>
    <InlineData(3, "1111")>
    <InlineData(1, "0000")>
    Public Sub ThirdApplicationsFileIsInTheFolderItselfOnlyForAppId3(ByVal appId As Integer, ByVal expected As String)
        ' The file goes in the folder itself, not the VIPLibIF subfolder, and tab C finds it there
        ' only for appId 3.
        WriteConfig(FileOf("VIPIntF.exe.Config"), "a")
        Dim usable As String = ""
        driver.Run(folder, appId, Sub(d) usable = Usability(d, "C"))
        Assert.Equal(expected, usable)
    End Sub

    <Fact>
    Public Sub OpeningFillsEachEnabledTab()
        WriteConfig(FileOf("HotelRoomT6.exe.Config"), " http://a/ ", "intDataSourceType", "1", "LocalServerIP", "ha", "SERVER_DBPSW", "pa", "ChainNo", "1")
        WriteConfig(FileOf("VipApp.exe.Config"), "http://b/", "intDataSourceType", "0", "LocalServerIP", "hb", "SERVER_DBPSW", "pb", "ChainNo", "2", "ChainName", "nb")
        WriteConfig(Path.Combine(folder, "VIPLibIF", "VIPIntF.exe.Config"), "http://c/", "intDataSourceType", "2", "LocalServerIP", "hc", "SERVER_DBPSW", "pc", "ChainNo", "3", "ChainName", "nc")
        WriteConfig(FileOf("HRGPReport.exe.Config"), "http://d/", "intDataSourceType", " 1 ", "LocalServerIP", "hd", "SERVER_DBPSW", "pd", "ChainNo", "4", "blnLoadCanSelChain", "1")
        WriteConfig(FileOf("TDepartPos.exe.Config"), "http://e/", "intDataSourceType", "0", "LocalServerIP", "he", "SERVER_DBPSW", "pe", "ChainNo", "5")
        WriteConfig(FileOf("TDepartPrint.exe.Config"), "http://f/", "intDataSourceType", "1", "LocalServerIP", "hf", "ServerDBPswd", "pf", "LocalChainNo", "6")
        Dim shown As New List(Of String)
        driver.Run(folder, 1, Sub(d)
                                  shown.AddRange(From tab In {"A", "B", "C", "D", "E", "F"} Select Display(d, tab))
                                  ' ChainName appears only on tabs B and C, and tab D's checkbox
                                  ' shows blnLoadCanSelChain "1" as checked.
                                  shown.Add(Find(d, "TextBoxB5", "").Text & " " & Find(d, "TextBoxC5", "").Text & " " & CType(Find(d, "CheckBoxD1", ""), CheckBox).Checked)
                              End Sub)
        ' Remote disables the local group (GroupBox?2) and enables the remote group (GroupBox?3);
        ' local does the reverse.
        Assert.Equal({"remote|False|True|ha|pa|http://a/|1", "local|True|False|hb|pb|http://b/|2", "local|True|False|hc|pc|http://c/|3",
                      "remote|False|True|hd|pd|http://d/|4", "local|True|False|he|pe|http://e/|5", "remote|False|True|hf|pf|http://f/|6",
                      "nb nc True"}, shown)
    End Sub

    <Fact>
    Public Sub AKeyStoredEmptyLeavesItsControlAsTheDesignerMadeIt()
        ' Empty values are skipped, so no radio gets checked and the group states "False|True" are
        ' the designer's own.
        WriteConfig(FileOf("HotelRoomT6.exe.Config"), "http://a/", "intDataSourceType", "", "LocalServerIP", "", "ChainNo", "1")
        Dim shown As String = ""
        driver.Run(folder, 1, Sub(d) shown = Display(d, "A"))
        Assert.Equal("none|False|True|||http://a/|1", shown)
    End Sub

    <Fact>
    Public Sub SaveWritesTheTabsKeysBackAndShowConfigReturnsTrue()
        Dim config As String = FileOf("HRGPReport.exe.Config")
        WriteConfig(config, "http://old/", "intDataSourceType", "0", "LocalServerIP", "old", "SERVER_DBPSW", "old", "ChainNo", "1")
        ' The second callback runs after the first and clicks ButtonD1, the tab's save button
        ' (Button?1 in Usability).
        Dim saved As Boolean = driver.Run(folder, 4,
            Sub(d)
                Find(d, "TextBoxD1", "").Text = "host"
                Find(d, "TextBoxD2", "").Text = "secret"
                Find(d, "TextBoxD3", "").Text = "  http://new/  "
                Find(d, "TextBoxD4", "").Text = "9"
                CType(Find(d, "RadioD2", ""), RadioButton).Checked = True
                CType(Find(d, "CheckBoxD1", ""), CheckBox).Checked = True
            End Sub, driver.Click("ButtonD1"))
        Assert.True(saved)
        ' A successful save shows one message naming application 4 and makes ShowConfig return
        ' True.
        Assert.Equal({"提示:4.集团查询系统参数保存成功！" & vbCrLf}, driver.Messages)
        ' The remote radio saves intDataSourceType as "1", the checked box saves
        ' blnLoadCanSelChain as "1", and the address is stored trimmed.
        Assert.Equal({"host", "secret", "9", "1", "1", "http://new/"},
                     {Setting(config, "LocalServerIP"), Setting(config, "SERVER_DBPSW"), Setting(config, "ChainNo"),
                      Setting(config, "intDataSourceType"), Setting(config, "blnLoadCanSelChain"), Address(config)})
    End Sub

    <Fact>
    Public Sub AFailedSaveSaysSoAndShowConfigReturnsFalse()
        Dim config As String = FileOf("HRGPReport.exe.Config")
        ' The file has no endpoint address, so opening already reports a read failure, and the
        ' save then fails and returns False.
        WriteConfig(config, Nothing, "LocalServerIP", "old")
        Dim saved As Boolean = driver.Run(folder, 4, Sub(d) Find(d, "TextBoxD1", "").Text = "host", driver.Click("ButtonD1"))
        Assert.False(saved)
        ' Both messages carry the file's full path followed by a line break.
        Dim shown As String = folder & "\HRGPReport.exe.Config" & vbCrLf
        Assert.Equal({"错误:" & shown & "参数读取失败！", "错误:" & shown & "参数保存失败！"}, driver.Messages)
    End Sub

    <Fact>
    Public Sub ApplyAllFromTab6CopiesItOntoTheOtherEnabledTabsAndSavesThemAll()
        Dim hotel As String = FileOf("HotelRoomT6.exe.Config")
        Dim print As String = FileOf("TDepartPrint.exe.Config")
        WriteConfig(hotel, "http://a/", "intDataSourceType", "0", "LocalServerIP", "ha", "SERVER_DBPSW", "pa", "ChainNo", "1")
        WriteConfig(print, "http://f/", "intDataSourceType", "1", "LocalServerIP", "hf", "ServerDBPswd", "pf", "LocalChainNo", "6")
        ' ButtonF2 is tab F's apply-all button. Only A and F have files, so F's values are copied
        ' onto A and both tabs are saved in one message, in tab order.
        Dim saved As Boolean = driver.Run(folder, 6, Sub(d) Find(d, "TextBoxF1", "").Text = "host", driver.Click("ButtonF2"))
        Assert.True(saved)
        Assert.Equal({"提示:1.酒店管理系统参数保存成功！" & vbCrLf & "6.分单打印系统参数保存成功！" & vbCrLf}, driver.Messages)
        ' Tab F's password and LocalChainNo land in the hotel file's SERVER_DBPSW and ChainNo
        ' keys.
        Assert.Equal({"host", "pf", "6", "1", "http://f/", "host"},
                     {Setting(hotel, "LocalServerIP"), Setting(hotel, "SERVER_DBPSW"), Setting(hotel, "ChainNo"),
                      Setting(hotel, "intDataSourceType"), Address(hotel), Setting(print, "LocalServerIP")})
    End Sub

    <Fact>
    Public Sub SwitchingTheModeSwitchesTheLocalAndRemoteGroups()
        WriteConfig(FileOf("HotelRoomT6.exe.Config"), "http://a/", "intDataSourceType", "0")
        Dim groups As New List(Of String)
        driver.Run(folder, 1, Sub(d)
                                  ' Checking a radio switches the groups at once, with no save
                                  ' involved.
                                  CType(Find(d, "RadioA2", ""), RadioButton).Checked = True
                                  groups.Add(Find(d, "GroupBoxA2", "").Enabled & " " & Find(d, "GroupBoxA3", "").Enabled)
                                  CType(Find(d, "RadioA1", ""), RadioButton).Checked = True
                                  groups.Add(Find(d, "GroupBoxA2", "").Enabled & " " & Find(d, "GroupBoxA3", "").Enabled)
                              End Sub)
        Assert.Equal({"False True", "True False"}, groups)
    End Sub

    <Theory>
    <InlineData(True, "提示:已陈功修复酒店软件配置文件！")>
    <InlineData(False, "错误:修复酒店软件配置文件失败！请确认是否已退出酒店软件！")>
    Public Sub RepairCopiesTheBackupOntoTheConfigInTheCurrentFolder(ByVal withBackup As Boolean, ByVal message As String)
        ' The repair works from the current directory, not the dialog's folder, so the test points
        ' the process-wide CurrentDirectory at its folder.
        If withBackup Then File.WriteAllText(FileOf("HotelRoomT6.exe.config.bak"), "<configuration />")
        Dim current As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = folder
        Try
            driver.Run(folder, 1, driver.Click("ButtonA0"))
        Finally
            ' The directory is restored even if Run throws, because other tests in the process
            ' depend on it.
            Environment.CurrentDirectory = current
        End Try
        Assert.Equal({message}, driver.Messages)
        ' Without a backup, no config file is created; with one, the config becomes a copy of the
        ' backup's contents.
        Assert.Equal(If(withBackup, "<configuration />", Nothing), If(File.Exists(FileOf("HotelRoomT6.exe.config")), File.ReadAllText(FileOf("HotelRoomT6.exe.config")), Nothing))
    End Sub

    <Fact>
    Public Sub CloseButtonClosesTheDialog()
        ' ClosedByDriver False shows that Button1 closed the dialog itself, and a close without
        ' saving gives False.
        Assert.False(driver.Run(folder, 1, driver.Click("Button1")))
        Assert.False(driver.ClosedByDriver)
    End Sub

    <Theory>
    <InlineData(Keys.Escape, False)>
    <InlineData(Keys.A, True)>
    Public Sub EscClosesTheDialogAndOtherKeysDoNot(ByVal key As Keys, ByVal stillOpen As Boolean)
        ' Escape in a text box closes the dialog, while another key leaves it open for the driver
        ' to close.
        Assert.False(driver.Run(folder, 1, Sub(d) Driver.Press(d, "TextBoxA1", key)))
        Assert.Equal(stillOpen, driver.ClosedByDriver)
    End Sub
End Class
