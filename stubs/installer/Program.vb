' Stand-in for the installers that downloads.silkworm.example serves (silkworm-upgrade.exe,
' silkworm-full-install.exe, Silkworm-Updater64.exe). Mono starts a downloaded .NET program itself
' where Windows' shell would run the installer; this one installs nothing and records that it was
' run, with its path and arguments, as one line in $VALVATRO_STUB_LOG.
Module Program
    Sub Main(args As String())
        Dim log As String = If(Environment.GetEnvironmentVariable("VALVATRO_STUB_LOG"), "/tmp/valvatro-stubs.log")
        IO.File.AppendAllText(log, DateTime.UtcNow.ToString("yyyy-MM-ddTHH:mm:ssZ") & vbTab & "installer" & vbTab &
                              Reflection.Assembly.GetEntryAssembly().Location & " " & String.Join(" ", args) & vbLf)
    End Sub
End Module
