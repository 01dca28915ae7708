Imports Newtonsoft.Json.Linq

Module alerting
    ''' <summary>
    ''' Maps alert codes to message prefixes. createDictionary fills it, and alertmanager reads it
    ''' to put a prefix before each alert's text.
    ''' </summary>
    Public dicAlerts As New Dictionary(Of String, String)

    Public Sub createDictionary()
        ' Cleared first because Dictionary.Add throws on a key that is already there, so a second
        ' call would fail.
        dicAlerts.Clear()
        dicAlerts.Add("R001", "Recording lost, reconnecting:")
        dicAlerts.Add("R002", "Recording reconnected:")
        dicAlerts.Add("R003", "Recording stopped after a second failure:")
        dicAlerts.Add("R004", "Recording finished:")
        dicAlerts.Add("R005", "Pre-record check failed, the channel is not streaming:")
    End Sub

    Public Sub createAlert(strCode As String, strText As String)
        getWebRequest(mainForm.strSitePath & "/silkworm/php/addalert.php?username=" & My.Settings.username & "&code=" & strCode & "&text=" & strText)
        ' Recounts after adding, so the badge includes the new alert.
        getAlertNumber()
    End Sub

    Public Function getAlerts() As JArray
        Dim strAlerts As String = getWebRequest(mainForm.strSitePath & "/silkworm/php/getalerts.php?username=" & My.Settings.username)
        ' In VB an empty string equals Nothing, so both an empty body and no body give an empty
        ' array. A body that is not JSON makes JArray.Parse throw.
        If strAlerts = Nothing Then
            Return New JArray()
        End If
        Return JArray.Parse(strAlerts)
    End Function

    Public Sub getAlertNumber()
        ' Val reads the leading number. A body of "3" gives 3, while an empty or non-numeric body
        ' gives 0 and hides the badge.
        Dim intUnread As Integer = Val(getWebRequest(mainForm.strSitePath & "/silkworm/php/getalertnumber.php?username=" & My.Settings.username))
        mainForm.bdgAlerts.Value = intUnread
        mainForm.bdgAlerts.Visible = intUnread > 0
    End Sub
End Module
