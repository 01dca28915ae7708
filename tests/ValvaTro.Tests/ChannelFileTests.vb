Imports ValvaTro.My

''' <summary>Channel files: a file a day old or more is downloaded again from the stand-in panel.</summary>
Public Class ChannelFileTests
    Public Sub New()
        App.Start()
    End Sub

    <Fact>
    Public Sub OutdatedChannelFilesAreDownloadedAgain()
        Dim categories = Path.Combine(Path.GetTempPath(), "1-cat")
        ' The categories file is backdated by two days, which puts it past the one-day age at
        ' which the check fetches it again.
        File.SetLastWriteTime(categories, Now.AddDays(-2))
        OnUi(Sub()
                 Dim sender As String = "MAIN"
                 ValvaTro.Generic.channelFileDownloadRequired(sender)
             End Sub)
        ' A write date of today proves the file was rewritten, and each of the six files must then
        ' start with "[" as a JSON array.
        Assert.Equal(Today, File.GetLastWriteTime(categories).Date)
        For Each name In {"1-cat", "1-str", "2-cat", "2-str", "3-cat", "3-str"}
            Assert.StartsWith("[", File.ReadAllText(Path.Combine(Path.GetTempPath(), name)))
        Next
        ' The last-refresh box shows the categories file's write time in the default format of the
        ' current culture.
        Assert.Equal(File.GetLastWriteTime(categories).ToString(), OnUi(Function() Main.tbLastRefresh.Text))
    End Sub
End Class
