''' <summary>
''' Does a host application's part: opens the settings dialog for one application folder and id
''' and prints whether anything was saved. Usage: Example.exe appFolder appId
''' </summary>
Module Program
    <STAThread()> _
    Sub Main(ByVal args As String())
        Console.WriteLine(New AppConfig().ShowConfig(args(0), CInt(args(1))))
    End Sub
End Module
