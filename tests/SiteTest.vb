''' <summary>
''' Launches the site through a shell script, waits for its page to answer, and checks that the page
''' links the blue stylesheet, which must itself serve CSS.
''' </summary>
Public Class SiteTest
    <Fact>
    Public Sub PageLinksTheBlueStyleSheet()
        Dim site = Process.Start("sh", IO.Path.Combine(AppContext.BaseDirectory, "../../../../site.sh"))
        Try
            Dim http As New HttpClient()
            Dim page As String = Nothing
            ' Up to 120 tries a second apart; if none succeeds, page stays Nothing and the first
            ' assert fails.
            For i = 1 To 120
                Try
                    page = http.GetStringAsync("http://127.0.0.1:8080/maxblox/Default.aspx").Result
                    Exit For
                Catch
                    Threading.Thread.Sleep(1000)
                End Try
            Next
            Assert.Contains("<link href=""App_Themes/BlueTheme/blue.css""", page)
            Assert.Contains("body {", http.GetStringAsync("http://127.0.0.1:8080/maxblox/App_Themes/BlueTheme/blue.css").Result)
        Finally
            ' True also kills the script's child processes.
            site.Kill(True)
        End Try
    End Sub
End Class
