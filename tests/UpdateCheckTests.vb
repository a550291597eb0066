''' <summary>
''' The update check asks updates.example for the latest version. Here a listener on this machine
''' stands in as the proxy that every web request goes through, and answers with a version.
''' </summary>
Public Class UpdateCheckTests
	
	<Fact>
	Sub VersionCheckShowsTheServedVersionAndLeavesNoFile()
		Dim listener As New HttpListener()
		listener.Prefixes.Add("http://+:8643/")
		listener.Start()
		Dim requested As String = Nothing
		Dim serving As Task = Task.Run(
			Sub()
				Dim context As HttpListenerContext = listener.GetContext()
				requested = context.Request.Headers("Host") & context.Request.Url.AbsolutePath
				Dim bytes As Byte() = Text.Encoding.ASCII.GetBytes("1.0.0.1")
				context.Response.OutputStream.Write(bytes, 0, bytes.Length)
				context.Response.Close()
			End Sub)
		Dim proxy As IWebProxy = WebRequest.DefaultWebProxy
		WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:8643/")
		Try
			Dim form As New MainForm()
			form.versionCheck()
			serving.Wait()
			Assert.Equal("updates.example/GenString/GenStringVersion.txt", requested)
			Assert.Equal("Latest Version: 1.0.0.1", form.Controls("lblLatestVersion").Text)
			Assert.False(File.Exists(Path.Combine(Application.StartupPath, "GenStringVersion.txt")))
		Finally
			WebRequest.DefaultWebProxy = proxy
			listener.Close()
		End Try
	End Sub
	
End Class
