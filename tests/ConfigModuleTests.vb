''' <summary>
''' The public calls of ConfigModule on a config file of the test's own.
''' </summary>
Public Class ConfigModuleTests
    ''' <summary>
    ''' xUnit builds a new instance of the test class for each test, so every test gets its own path
    ''' from NewFolder and no test sees another's file.
    ''' </summary>
    Private ReadOnly config As String = Path.Combine(NewFolder(), "App.exe.Config")

    <Fact>
    Public Sub PublicCallsReadAndWriteTheFile()
        ' WriteConfig takes the endpoint address first and then key/value pairs, so this file
        ' holds "k"="v" and "gone"="x".
        WriteConfig(config, "http://old/", "k", "v", "gone", "x")
        Assert.True(ConfigModule.FindConfigFile(config))
        ' FindConfigFile only tells whether the path exists, so a file that was never created
        ' gives False.
        Assert.False(ConfigModule.FindConfigFile(config & ".missing"))
        Assert.Equal("v", ConfigModule.GetConfigValue(config, "k", False))
        ' The last argument chooses the lookup: False reads a key/value setting by key, while True
        ' reads the endpoint address under the name "address".
        Assert.Equal("http://old/", ConfigModule.GetConfigValue(config, "address", True))
        Assert.True(ConfigModule.SetConfigValue(config, "k", "w", False))
        Assert.True(ConfigModule.SetConfigValue(config, "address", "http://new/", True))
        Assert.True(ConfigModule.RemoveElement(config, "gone"))
        ' Setting and Address read the file back on their own, so this checks what reached disk,
        ' and the removed key now reads as Nothing.
        Assert.Equal({"w", "http://new/", Nothing}, {Setting(config, "k"), Address(config), Setting(config, "gone")})
    End Sub

    <Fact>
    Public Sub AnotherSectionsAddAndEndpointAreLeftAlone()
        WriteConfig(config, "http://old/", "k", "v")
        ' A second "k" add and a second endpoint go right after the opening tags, ahead of the
        ' ones WriteConfig wrote, so a lookup that took the first match in the document would hit
        ' these.
        File.WriteAllText(config, File.ReadAllText(config).Replace("<configuration>", "<configuration><printSettings><add key=""k"" value=""p"" /></printSettings>") _
                          .Replace("<system.serviceModel>", "<system.serviceModel><services><service><endpoint address=""http://svc/"" /></service></services>"))
        Assert.Equal({"v", "http://old/"}, {ConfigModule.GetConfigValue(config, "k", False), ConfigModule.GetConfigValue(config, "address", True)})
        Assert.True(ConfigModule.SetConfigValue(config, "k", "w", False))
        Assert.True(ConfigModule.SetConfigValue(config, "address", "http://new/", True))
        Assert.Equal({"w", "http://new/"}, {Setting(config, "k"), Address(config)})
        ' The remove has to delete only the setting's "k", which the two Contains checks below
        ' confirm by finding the decoy text unchanged.
        Assert.True(ConfigModule.RemoveElement(config, "k"))
        Assert.Null(Setting(config, "k"))
        Assert.Contains("<add key=""k"" value=""p"" />", File.ReadAllText(config))
        Assert.Contains("<endpoint address=""http://svc/"" />", File.ReadAllText(config))
    End Sub

    <Fact>
    Public Sub MissingSectionsThrowFromGetAndSet()
        File.WriteAllText(config, "<configuration />")
        ' When a section is missing, Get and Set throw; an absent key in a present section instead
        ' gives Nothing, as the next test shows.
        Assert.Throws(Of InvalidOperationException)(Function() ConfigModule.GetConfigValue(config, "k", False))
        Assert.Throws(Of InvalidOperationException)(Function() ConfigModule.GetConfigValue(config, "address", True))
        Assert.Throws(Of InvalidOperationException)(Function() ConfigModule.SetConfigValue(config, "k", "v", False))
        Assert.Throws(Of InvalidOperationException)(Function() ConfigModule.SetConfigValue(config, "address", "v", True))
    End Sub

    <Fact>
    Public Sub AnAbsentKeyGivesNothingAndIsNotRemoved()
        WriteConfig(config, Nothing, "k", "v")
        Dim before As String = File.ReadAllText(config)
        Assert.Null(ConfigModule.GetConfigValue(config, "absent", False))
        Assert.False(ConfigModule.RemoveElement(config, "absent"))
        ' Neither a read that finds nothing nor a remove that fails rewrites the file.
        Assert.Equal(before, File.ReadAllText(config))
    End Sub
End Class
