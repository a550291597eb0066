''' <summary>
''' Stand-in for the maker's update server (updates.example), which cannot be reached here. It
''' answers as an HTTP proxy on a port of this machine: started with http_proxy pointing at it, the
''' program's requests for any host arrive here, and each is answered with the file under files/
''' that has the request's path, or with 404. Usage: UpdateServer.exe [port], 8642 by default.
''' </summary>
Module UpdateServer
	
	Sub Main(args As String())
		Dim port As String = If(args.Length > 0, args(0), "8642")
		Dim folder As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "files")
		Dim listener As New HttpListener()
		' A proxy's requests keep the original host in the Host header, so every host is taken.
		listener.Prefixes.Add("http://+:" & port & "/")
		listener.Start()
		Console.WriteLine("Update server stand-in on port " & port & ", serving " & folder)
		Do
			Dim context As HttpListenerContext = listener.GetContext()
			Dim file As String = Path.Combine(folder, context.Request.Url.AbsolutePath.TrimStart("/"c))
			If System.IO.File.Exists(file) Then
				Dim bytes As Byte() = System.IO.File.ReadAllBytes(file)
				context.Response.OutputStream.Write(bytes, 0, bytes.Length)
			Else
				context.Response.StatusCode = 404
			End If
			Console.WriteLine(context.Response.StatusCode & " " & context.Request.Url.ToString())
			context.Response.Close()
		Loop
	End Sub
	
End Module
