' Builds a short code string from a chain of list boxes. Choosing a chassis resets every stored
' code and refills the rollcage, body, bonnet, wing and rocker cover lists with that chassis's
' options. Each later selection stores the leading characters of the chosen item as its code.
' Generate joins the six codes in a fixed order. For the Gordge chassis, the body and wing lists
' are filled only once a rollcage is picked. On load, the user can choose to fetch the latest
' version number from a text file online.
Public Partial Class MainForm
	
	''' <summary>
	''' Each code field starts as a placeholder as wide as the code it will hold: "?" for the
	''' one-character codes (chassis, rollcage, body) and "??" for the two-character ones. An
	''' unfinished string therefore has the same nine-character length as a finished one, e.g.
	''' chassis B alone gives "B????????".
	''' </summary>
	Dim chassis As String = "?"
	Dim rollcage As String = "?"
	Dim body As String = "?"
	Dim bonnet As String = "??"
	Dim wing As String = "??"
	''' <summary>
	''' Holds a two-character code, or an empty string when the Tank chassis is chosen, which drops
	''' this part from the generated string.
	''' </summary>
	Dim rockerCovers As String = "??"
	
	Public Sub New()
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		Me.InitializeComponent()
	End Sub
	
	''' <summary>
	''' Appends rather than replaces, so callers clear lstRockerCovers first, as the chassis handler
	''' does. The two-digit prefixes 00–24 are the codes the rocker cover handler reads.
	''' </summary>
	Sub addRockerCovers()
		lstRockerCovers.Items.Add("00 - None")
		lstRockerCovers.Items.Add("01 - Standard")
		lstRockerCovers.Items.Add("02 - Chevrolet")
		lstRockerCovers.Items.Add("03 - CSL Black")
		lstRockerCovers.Items.Add("04 - CSL Blue")
		lstRockerCovers.Items.Add("05 - CSL Green")
		lstRockerCovers.Items.Add("06 - CSL Red")
		lstRockerCovers.Items.Add("07 - Dirtshop")
		lstRockerCovers.Items.Add("08 - Edelbrock")
		lstRockerCovers.Items.Add("09 - Ford Black")
		lstRockerCovers.Items.Add("10 - Ford Silver")
		lstRockerCovers.Items.Add("11 - Hartley")
		lstRockerCovers.Items.Add("12 - Holden")
		lstRockerCovers.Items.Add("13 - KSR")
		lstRockerCovers.Items.Add("14 - Marsh Motorsport")
		lstRockerCovers.Items.Add("15 - Nissan Green")
		lstRockerCovers.Items.Add("16 - Nissan Grey")
		lstRockerCovers.Items.Add("17 - Nissan Red")
		lstRockerCovers.Items.Add("18 - Toyota Black")
		lstRockerCovers.Items.Add("19 - Toyota Blue")
		lstRockerCovers.Items.Add("20 - Toyota Green")
		lstRockerCovers.Items.Add("21 - Toyota Navy")
		lstRockerCovers.Items.Add("22 - Toyota Silver")
		lstRockerCovers.Items.Add("23 - Toyota Alt Blue")
		lstRockerCovers.Items.Add("24 - Toyota Alt Silver")
	End Sub
	
	''' <summary>
	''' Used only for the Gordge chassis. "02 - Ace" is inserted, so every later cover's code is one
	''' higher than in addRockerCovers; for example, Chevrolet is 02 there and 03 here.
	''' </summary>
	Sub addGordgeRockerCovers()
		lstRockerCovers.Items.Add("00 - None")
		lstRockerCovers.Items.Add("01 - Standard")
		lstRockerCovers.Items.Add("02 - Ace")
		lstRockerCovers.Items.Add("03 - Chevrolet")
		lstRockerCovers.Items.Add("04 - CSL Black")
		lstRockerCovers.Items.Add("05 - CSL Blue")
		lstRockerCovers.Items.Add("06 - CSL Green")
		lstRockerCovers.Items.Add("07 - CSL Red")
		lstRockerCovers.Items.Add("08 - Dirtshop")
		lstRockerCovers.Items.Add("09 - Edelbrock")
		lstRockerCovers.Items.Add("10 - Ford Black")
		lstRockerCovers.Items.Add("11 - Ford Silver")
		lstRockerCovers.Items.Add("12 - Hartley")
		lstRockerCovers.Items.Add("13 - Holden")
		lstRockerCovers.Items.Add("14 - KSR")
		lstRockerCovers.Items.Add("15 - Marsh Motorsport")
		lstRockerCovers.Items.Add("16 - Nissan Green")
		lstRockerCovers.Items.Add("17 - Nissan Grey")
		lstRockerCovers.Items.Add("18 - Nissan Red")
		lstRockerCovers.Items.Add("19 - Toyota Black")
		lstRockerCovers.Items.Add("20 - Toyota Blue")
		lstRockerCovers.Items.Add("21 - Toyota Green")
		lstRockerCovers.Items.Add("22 - Toyota Navy")
		lstRockerCovers.Items.Add("23 - Toyota Silver")
		lstRockerCovers.Items.Add("24 - Toyota Alt Blue")
		lstRockerCovers.Items.Add("25 - Toyota Alt Silver")
	End Sub
	
	''' <summary>
	''' Only a Yes answer triggers the network check. A No answer, or a dialog closed some other
	''' way, never contacts the server. versionCheck catches its own errors, so this handler's Catch
	''' only sees failures of the prompt itself.
	''' </summary>
	Sub MainFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
		Try
			Dim response As MsgBoxResult = MsgBox("Check online for updates?", MsgBoxStyle.YesNo)
			If response = MsgBoxResult.Yes Then
				versionCheck()
			ElseIf response = MsgBoxResult.No Then
				lblLatestVersion.Text = "Latest Version: N/A"
			End If
		Catch ex As Exception
			MsgBox("Error! Unable to check version at line 441.")
		End Try
		' Set after the Try block so the current version is shown whatever happened with the
		' prompt or the check.
		lblCurrentVersion.Text = "Current Version: " & Me.ProductVersion
	End Sub
	
	Sub versionCheck()
		Try
			'laterst version
			lblCurrentVersion.Text = "Current Version: " & Me.ProductVersion
			' The downloaded version file is written next to the executable and removed again
			' after reading.
			Dim file As String = Application.StartupPath & "/GenStringVersion.txt"
			' The two-argument DownloadFile does not overwrite an existing file, so any leftover
			' copy is deleted first.
			If My.Computer.FileSystem.FileExists(file) Then My.Computer.FileSystem.DeleteFile(file)
			My.Computer.Network.DownloadFile("http://updates.example/GenString/GenStringVersion.txt", file)
			' The file's whole content goes into the label unchanged, including any trailing line
			' break.
			Dim text As String = My.Computer.FileSystem.ReadAllText(file)
			lblLatestVersion.Text = "Latest Version: " & text
			' If any earlier step throws, this delete is skipped and the latest-version label
			' keeps its previous text.
			My.Computer.FileSystem.DeleteFile(file)
		Catch ex As Exception
			MsgBox("Error! Unable to check version at line 454.")
		End Try
	End Sub
	
	Sub LblLatestVersionLinkClicked(sender As Object, e As EventArgs)
		Try
			' Hands the download address to Process.Start, which opens it with the system's
			' default handler.
			System.Diagnostics.Process.Start("http://updates.example/GenString/GenString.zip")
		Catch ex As Exception
			MsgBox("Error! Unable to open link at line 477.")
		End Try
	End Sub
	
	''' <summary>
	''' Concatenates the fields in a fixed order: chassis, rollcage, body, bonnet, wing, rocker
	''' covers. For example, K, P, 1, "09", "11" and "13" give "KP1091113". A Tank string is two
	''' characters shorter because rockerCovers is empty.
	''' </summary>
	Sub BtnGenerateClick(sender As Object, e As EventArgs)
		txtGenerate.Text = chassis & rollcage & body & bonnet & wing & rockerCovers
	End Sub
	
	Sub LstChassisSelectedIndexChanged(sender As Object, e As EventArgs)
		'Clearing the lists
		lstRollcage.Items.Clear()
		' Every dependent list is emptied, because each branch below only adds items.
		lstBody.Items.Clear()
		lstBonnet.Items.Clear()
		lstWing.Items.Clear()
		lstRockerCovers.Items.Clear()
		
		' All codes are reset so a code chosen under the previous chassis cannot leak into the new
		' string.
		chassis = "?"
		rollcage = "?"
		body = "?"
		bonnet = "??"
		wing = "??"
		rockerCovers = "??"
		
		Dim selectedItem As String = lstChassis.SelectedItem.ToString()
		
		' Only the first character is kept. Tank and Top Gear both start with "T", so both produce
		' chassis code T.
		chassis = lstChassis.SelectedItem.ToString().Substring(0, 1)
		
		' Branches match the full item text, so these literals must equal the chassis list entries
		' exactly. An entry with no matching branch leaves every dependent list empty.
		If selectedItem = "B - Tri-Rail" Then
			'Tri-Rail------------------------------------------------------
			lstRollcage.Items.Add("N - Tri-Rail")
			lstBody.Items.Add("1 - Full")
			lstBody.Items.Add("2 - Cut")
			lstBody.Items.Add("3 - Ford Y")
			lstBody.Items.Add("4 - Honda Jazz")
			lstBody.Items.Add("5 - Toyota Corolla 1")
			lstBody.Items.Add("6 - Toyota Corolla 2")
			lstBody.Items.Add("7 - Toyota Corolla 3")
			lstBody.Items.Add("8 - Toyota Corolla 4")
			lstBonnet.Items.Add("01 - None")
			lstBonnet.Items.Add("02 - Short")
			lstBonnet.Items.Add("03 - Gray")
			lstBonnet.Items.Add("04 - Aggressor")
			lstBonnet.Items.Add("05 - Pro Scoop")
			lstBonnet.Items.Add("06 - Long")
			lstBonnet.Items.Add("07 - Pro Scoop 2")
			lstWing.Items.Add("01 - None")
			lstWing.Items.Add("02 - Single")
			lstWing.Items.Add("03 - Gray")
			lstWing.Items.Add("04 - New L")
			lstWing.Items.Add("05 - Old L")
			lstWing.Items.Add("06 - Double")
			' Each branch except Tank re-enables the rocker covers, because the Tank branch
			' disables the list and it would otherwise stay disabled after switching away.
			lstRockerCovers.Enabled = True
			addRockerCovers()
		ElseIf selectedItem = "C - Chucky" Then
			'Chucky---------------------------------------------------
			lstRollcage.Items.Add("H - Chucky")
			lstBody.Items.Add("1 - Ford Y")
			lstBonnet.Items.Add("01 - None")
			lstBonnet.Items.Add("02 - Pro")
			lstBonnet.Items.Add("04 - Hornet")
			lstBonnet.Items.Add("05 - Flat")
			lstBonnet.Items.Add("06 - Aggressor")
			lstWing.Items.Add("01 - None")
			lstWing.Items.Add("02 - Single")
			lstWing.Items.Add("03 - Double")
			lstWing.Items.Add("04 - Double Diamond")
			lstWing.Items.Add("05 - Standard L")
			lstWing.Items.Add("06 - Low L")
			lstWing.Items.Add("07 - Old School L")
			lstWing.Items.Add("08 - Square Fin")
			lstWing.Items.Add("09 - Shark Fin")
			lstRockerCovers.Enabled = True
			addRockerCovers()
		ElseIf selectedItem = "G - Gordge" Then
			'Gordge----------------------------------------------------------'
			lstRollcage.Items.Add("H - Hemi")
			lstRollcage.Items.Add("J - Honda Jazz")
			lstRollcage.Items.Add("N - Ford Y")
			lstRollcage.Items.Add("S - Smith")
			lstRollcage.Items.Add("T - Toyota Corolla")
			' change for L
			lstRollcage.Items.Add("L - Ford Y")
			lstBonnet.Items.Add("01 - None")
			lstBonnet.Items.Add("02 - Concord Extension")
			lstBonnet.Items.Add("03 - Concord Mesh")
			lstBonnet.Items.Add("04 - Gordge Pro 1")
			lstBonnet.Items.Add("05 - Gordge Pro Mesh 1")
			lstBonnet.Items.Add("06 - Gordge")
			lstBonnet.Items.Add("07 - Gordge Mesh")
			lstBonnet.Items.Add("08 - Gordge Pro 2")
			lstBonnet.Items.Add("09 - Gordge Pro Mesh 2")
			lstBonnet.Items.Add("10 - 2010 Hemi")
			lstBonnet.Items.Add("11 - 2010 Hemi Mesh")
			lstBonnet.Items.Add("12 - Gill")
			lstBonnet.Items.Add("13 - Gill Mesh")
			lstBonnet.Items.Add("14 - 2010 Bengston")
			lstBonnet.Items.Add("15 - 2010 Bengston Mesh")
			lstBonnet.Items.Add("16 - 2010 Humphries")
			lstBonnet.Items.Add("17 - 2010 Humphries Mesh")
			lstBonnet.Items.Add("18 - Kelly")
			lstBonnet.Items.Add("19 - 2010 Gordge Double")
			lstBonnet.Items.Add("20 - 2010 Duncan")
			lstBonnet.Items.Add("21 - 2010 Duncan Mesh")
			lstBonnet.Items.Add("22 - Concord")
			lstBonnet.Items.Add("23 - Short Concord Mesh")
			lstBonnet.Items.Add("24 - Aggressor")
			lstBonnet.Items.Add("25 - 2010 Smith")
			lstBonnet.Items.Add("26 - Gordge side by side")
			lstBonnet.Items.Add("27 - Gordge side by side")
			' Bonnet codes need not be consecutive; only the first two characters are stored, so
			' this entry yields "70".
			lstBonnet.Items.Add("70 - 1993 Bear")
			lstBonnet.Items.Add("80 - 1995 Rumney")
			lstBonnet.Items.Add("81 - 80 Low Mesh")
			lstBonnet.Items.Add("99 - Gordge Pro Low Mesh")
			lstRockerCovers.Enabled = True
			addGordgeRockerCovers()
		ElseIf selectedItem = "K - Kuriger" Then
			'Kuriger--------------------------------------------------------------'
			lstRollcage.Items.Add("P - Ford Y 1")
			lstRollcage.Items.Add("N - Ford Y 2")
			lstBody.Items.Add("1 - Ford Y")
			lstBonnet.Items.Add("01 - None")
			lstBonnet.Items.Add("02 - Flat Full 1")
			lstBonnet.Items.Add("03 - Full 6")
			lstBonnet.Items.Add("05 - Full 7")
			lstBonnet.Items.Add("07 - Full 8")
			lstBonnet.Items.Add("09 - Full Pro 9")
			lstBonnet.Items.Add("11 - Flat Short 10")
			lstBonnet.Items.Add("12 - Short 11")
			lstBonnet.Items.Add("14 - Short 12")
			lstBonnet.Items.Add("16 - Short 13")
			lstBonnet.Items.Add("18 - Short Pro 14")
			lstBonnet.Items.Add("20 - 3/4 2")
			lstBonnet.Items.Add("22 - Short Foley 3")
			lstBonnet.Items.Add("23 - Short Sidewinder 22")
			lstBonnet.Items.Add("24 - Short Dutchy 19")
			lstBonnet.Items.Add("25 - Short High 21")
			lstBonnet.Items.Add("26 - Bonnet 20")
			lstBonnet.Items.Add("27 - Bonnet 5")
			lstBonnet.Items.Add("28 - Bonnet 4")
			lstBonnet.Items.Add("29 - Bonnet 15")
			lstBonnet.Items.Add("31 - Bonnet 16")
			lstBonnet.Items.Add("33 - Bonnet 17")
			lstBonnet.Items.Add("35 - Bonnet 18")
			lstBonnet.Items.Add("37 - Bonnet 23")
			' Entries with no name after the dash still yield a usable two-character code, here
			' "38".
			lstBonnet.Items.Add("38 -")
			lstBonnet.Items.Add("39 -")
			lstBonnet.Items.Add("40 -")
			' The code taken from this entry is the letters "DI", not digits.
			lstBonnet.Items.Add("DI - Mid Mount Scoop")
			lstWing.Items.Add("01 - None")
			lstWing.Items.Add("02 - Single")
			lstWing.Items.Add("03 - Diamond Double")
			lstWing.Items.Add("04 - Diamond")
			lstWing.Items.Add("05 - Double Low")
			lstWing.Items.Add("06 - L")
			lstWing.Items.Add("07 - L Low")
			lstWing.Items.Add("08 - Old L")
			lstWing.Items.Add("09 - Shark Fin")
			lstWing.Items.Add("10 - Square Fin")
			lstWing.Items.Add("11 - Taylor Large Double")
			lstWing.Items.Add("98 - Smith L")
			lstWing.Items.Add("99 - Single Busters Flag")
			lstRockerCovers.Enabled = True
			addRockerCovers()
		ElseIf selectedItem = "N - New Gordge" Then
			'new Gordge---------------------------------------------------' 
			lstRollcage.Items.Add("G - New Gordge")
			lstBody.Items.Add("1 - New Gordge")
			lstBonnet.Items.Add("01 - None")
			lstBonnet.Items.Add("02 - Plain")
			lstBonnet.Items.Add("03 - Box")
			lstBonnet.Items.Add("05 - Pro")
			' This wing list has no "01 - None" entry, so wing stays "??" until a wing is picked.
			lstWing.Items.Add("02 - Single")
			lstWing.Items.Add("03 - Double")
			lstWing.Items.Add("04 - L")
			lstWing.Items.Add("05 - Low L")
			lstWing.Items.Add("06 - Low Double")
			lstWing.Items.Add("07 - Shark Fin")
			lstWing.Items.Add("08 - Square Fin")
			lstRockerCovers.Enabled = True
			addRockerCovers()
		ElseIf selectedItem = "P - Proctor" Then
			'Proctor----------------------------------------------------------'
			lstRollcage.Items.Add("R - Proctor")
			lstBody.Items.Add("1 - Ford Y")
			lstBody.Items.Add("2 - Ford Y Angled")
			lstBonnet.Items.Add("01 - None")
			lstBonnet.Items.Add("02 - Proctor")
			lstBonnet.Items.Add("03 - Proctor Scoop")
			lstBonnet.Items.Add("05 - Open")
			lstBonnet.Items.Add("06 - Open Mesh")
			lstBonnet.Items.Add("07 - Pro")
			lstWing.Items.Add("01 - None")
			lstWing.Items.Add("02 - Single")
			lstWing.Items.Add("03 - Proctor")
			lstWing.Items.Add("04 - Double")
			' Two entries share the name Single but carry different codes, 02 and 05.
			lstWing.Items.Add("05 - Single")
			lstRockerCovers.Enabled = True
			addRockerCovers()
		ElseIf selectedItem = "R - Rees" Then
			'Rees----------------------------------------------------'
			lstRollcage.Items.Add("N - Rees")
			lstBody.Items.Add("1 - Ford Y")
			lstBonnet.Items.Add("01 - None")
			lstBonnet.Items.Add("02 - Midmount Large")
			lstBonnet.Items.Add("03 - Midmount Large Mesh")
			lstBonnet.Items.Add("04 - Offset")
			lstBonnet.Items.Add("05 - Offset Mesh")
			lstBonnet.Items.Add("08 - Concord Mesh")
			lstBonnet.Items.Add("09 - Concord")
			lstWing.Items.Add("01 - None")
			lstWing.Items.Add("02 - Single")
			lstWing.Items.Add("03 - Single Left")
			lstWing.Items.Add("04 - Double")
			lstWing.Items.Add("05 - Double Low")
			lstRockerCovers.Enabled = True
			addRockerCovers()
		ElseIf selectedItem = "T - Tank" Then
			'Tank------------------------------------------'
			lstRollcage.Items.Add("N - Tank")
			lstBody.Items.Add("1 - Tank")
			lstBonnet.Items.Add("01 - None")
			lstBonnet.Items.Add("02 - Standard")
			lstBonnet.Items.Add("03 - Pro")
			lstBonnet.Items.Add("04 - Hornet")
			lstBonnet.Items.Add("05 - Box")
			lstBonnet.Items.Add("06 - Aggressor")
			lstBonnet.Items.Add("07 - Alt")
			lstBonnet.Items.Add("08 - Alt Pro")
			lstBonnet.Items.Add("09 - Alt Hornet")
			lstBonnet.Items.Add("10 - Alt Box")
			lstBonnet.Items.Add("11 - Alt Aggressor")
			lstWing.Items.Add("01 - None")
			lstWing.Items.Add("02 - Single")
			lstWing.Items.Add("03 - Double")
			lstWing.Items.Add("04 - New L")
			lstWing.Items.Add("05 - Anderson Rear")
			lstWing.Items.Add("06 - Anderson Rear & Fin")
			lstWing.Items.Add("07 - Tank Fin")
			lstWing.Items.Add("08 - Square Fin")
			' The rocker cover list was already cleared above and is not refilled. Disabling it
			' keeps rockerCovers empty, so the generated string ends after the wing code.
			rockerCovers = ""
			lstRockerCovers.Enabled = False
		ElseIf selectedItem = "T - Top Gear" Then
			'top gear------------------------------------------'
			lstRollcage.Items.Add("G - Top Gear")
			lstBody.Items.Add("1 - Ford Y")
			lstBonnet.Items.Add("01 - None")
			lstBonnet.Items.Add("02 - Pro")
			lstBonnet.Items.Add("03 - Pro Mesh")
			lstBonnet.Items.Add("99 - Aggressor")
			lstWing.Items.Add("01 - None")
			lstWing.Items.Add("02 - Double")
			lstWing.Items.Add("03 - Double Angled")
			lstWing.Items.Add("04 - Low Double")
			lstWing.Items.Add("05 - Single")
			lstWing.Items.Add("99 - Double Forward")
			lstRockerCovers.Enabled = True
			addRockerCovers()
		End If
	End Sub
	
	Sub LstRollcageSelectedIndexChanged(sender As Object, e As EventArgs)
		' Skips events raised while the list has no selection, such as after the chassis handler
		' clears it.
		If lstRollcage.SelectedItem Is Nothing Then Exit Sub
		rollcage = lstRollcage.SelectedItem.ToString().Substring(0, 1)
		
		' Only Gordge has rollcage-dependent lists. For every other chassis, only the rollcage
		' code is stored and the lists filled by the chassis handler stay as they are.
		If chassis = "G" Then
			lstBody.Items.Clear()
			lstWing.Items.Clear()
			' The body and wing codes chosen for the previous rollcage go with the lists they came from.
			body = "?"
			wing = "??"
			' "01 - None" is added before the branch, so it heads every Gordge wing list,
			' including the list for a rollcage that matches no branch.
			lstWing.Items.Add("01 - None")
			
			' For example, rollcage T falls through to the S/T branch, giving bodies 0, 6, 7 and 8
			' and wings 86–93.
			If rollcage = "H" Then
				lstBody.Items.Add("3 - Ford Y")
				lstBody.Items.Add("9 - Coupe")
				lstBody.Items.Add("C - Coupe")
				lstWing.Items.Add("31 - Angled Double")
				lstWing.Items.Add("32 - Angled Double Low")
				lstWing.Items.Add("33 - Diamond Double")
				lstWing.Items.Add("34 - 2008 L")
				lstWing.Items.Add("35 - Single")
			ElseIf rollcage = "J" Then
				lstBody.Items.Add("4 - Honda Jazz Trimmed")
				lstBody.Items.Add("5 - Honda Jazz")
				lstWing.Items.Add("51 - 2008 L")
				lstWing.Items.Add("52 - Single")
				lstWing.Items.Add("53 - Diamond Double")
				lstWing.Items.Add("54 - Angled Double")
				lstWing.Items.Add("55 - 2008 Higgins")
			ElseIf rollcage = "N" Or rollcage = "L" Then
				lstBody.Items.Add("1 - Ford Y")
				lstBody.Items.Add("2 - Ford Y Trimmed")
				lstWing.Items.Add("02 - Single")
				lstWing.Items.Add("03 - Angled Double")
				lstWing.Items.Add("04 - Double")
				lstWing.Items.Add("05 - Diamond Double")
				lstWing.Items.Add("06 - Double Low")
				lstWing.Items.Add("07 - Hemi Double")
				lstWing.Items.Add("08 - Humphries")
				lstWing.Items.Add("09 - New L")
				lstWing.Items.Add("10 - New L Low")
				lstWing.Items.Add("11 - Old L")
				lstWing.Items.Add("12 - 2008 L")
				lstWing.Items.Add("13 - Square Fin")
				lstWing.Items.Add("14 - Shark Fin")
				lstWing.Items.Add("15 - 2008 Selfe")
			ElseIf rollcage = "S" Or rollcage = "T" Then
				lstBody.Items.Add("0 - Smith")
				lstBody.Items.Add("6 - Toyota Corolla")
				lstBody.Items.Add("7 - Toyota Corolla Cut")
				' Two entries share the name Toyota Corolla Cut but give different body codes, 7
				' and 8.
				lstBody.Items.Add("8 - Toyota Corolla Cut")
				lstWing.Items.Add("86 - Smith")
				lstWing.Items.Add("87 - L")
				lstWing.Items.Add("88 - Square Fin")
				lstWing.Items.Add("89 - Shark Fin")
				lstWing.Items.Add("90 - Angled Double")
				lstWing.Items.Add("91 - L Low")
				lstWing.Items.Add("92 - Single")
				lstWing.Items.Add("93 - Humphries")
			ElseIf rollcage = "H" Then
				lstWing.Items.Add("60 - Single")
				lstWing.Items.Add("61 - Square Fin")
				lstWing.Items.Add("62 - Shark Fin")
			End If
			
		End If
		
	End Sub
	
	''' <summary>
	''' Body codes are the single leading character, matching the one-character placeholder.
	''' </summary>
	Sub LstBodySelectedIndexChanged(sender As Object, e As EventArgs)
		If lstBody.SelectedItem Is Nothing Then Exit Sub
		body = lstBody.SelectedItem.ToString().Substring(0, 1)
	End Sub
	
	Sub LstBonnetSelectedIndexChanged(sender As Object, e As EventArgs)
		If lstBonnet.SelectedItem Is Nothing Then Exit Sub
		' Two characters are taken, so every bonnet entry must start with a two-character code;
		' "01 - None" gives "01".
		bonnet = lstBonnet.SelectedItem.ToString().Substring(0, 2)
	End Sub
	
	Sub LstWingSelectedIndexChanged(sender As Object, e As EventArgs)
		If lstWing.SelectedItem Is Nothing Then Exit Sub
		' As with the bonnet, the code is the first two characters, e.g. "86 - Smith" gives "86".
		wing = lstWing.SelectedItem.ToString().Substring(0, 2)
	End Sub
	
	''' <summary>
	''' For Tank the list is disabled and empty, so this handler never overwrites the empty
	''' rockerCovers code.
	''' </summary>
	Sub LstRockerCoversSelectedIndexChanged(sender As Object, e As EventArgs)
		If lstRockerCovers.SelectedItem Is Nothing Then Exit Sub
		rockerCovers = lstRockerCovers.SelectedItem.ToString().Substring(0, 2)
	End Sub
	
End Class
