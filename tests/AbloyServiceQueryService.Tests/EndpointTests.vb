''' <summary>
''' Checks how the proxy's Url and UseDefaultCredentials interact. A new instance starts at the
''' settings URL with default credentials on, and assigning a remote URL turns them off unless the
''' caller has set them first. A relative URL throws UriFormatException and leaves Url unchanged.
''' Each test builds its own instance.
''' </summary>
Public Class EndpointTests

    Private Const SettingsUrl As String = "http://localhost:8089/query/v2"

    <Fact>
    Public Sub NewInstanceStartsAtTheSettingsUrlWithDefaultCredentials()
        Dim service As New QueryServiceV2()
        Assert.Equal(SettingsUrl, service.Url)
        Assert.True(service.UseDefaultCredentials)
    End Sub

    <Fact>
    Public Sub RemoteUrlSwitchesDefaultCredentialsOff()
        Dim service As New QueryServiceV2()
        service.Url = "http://query.example.org/query/v2"
        Assert.False(service.UseDefaultCredentials)
        Assert.Equal("http://query.example.org/query/v2", service.Url)
    End Sub

    <Fact>
    Public Sub CredentialsSetByTheCallerSurviveALaterUrlChange()
        Dim service As New QueryServiceV2()
        service.UseDefaultCredentials = True
        service.Url = "http://query.example.org/query/v2"
        Assert.True(service.UseDefaultCredentials)
    End Sub

    <Fact>
    Public Sub RelativeUrlThrowsAndLeavesUrlAsItWas()
        Dim service As New QueryServiceV2()
        Assert.Throws(Of UriFormatException)(Sub() service.Url = "query/v2")
        Assert.Equal(SettingsUrl, service.Url)
    End Sub
End Class
