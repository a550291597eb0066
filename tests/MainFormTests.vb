' Mono's Windows Forms crashes the test host when two threads build forms at once.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives MainForm as the program builds it: its own handlers run when a list's selection changes,
''' and Generate writes the joined codes into txtGenerate.
''' </summary>
Public Class MainFormTests
	
	Dim form As New MainForm()
	
	Function List(name As String) As ListBox
		Return CType(form.Controls(name), ListBox)
	End Function
	
	''' <summary>Selects the item of the named list that starts with the given text.</summary>
	Sub Pick(name As String, start As String)
		Dim items = List(name).Items
		For index As Integer = 0 To items.Count - 1
			If items(index).ToString().StartsWith(start) Then
				List(name).SelectedIndex = index
				Exit Sub
			End If
		Next
		Throw New ArgumentException(name & " has no item " & start)
	End Sub
	
	Function Generate() As String
		form.BtnGenerateClick(Nothing, EventArgs.Empty)
		Return form.Controls("txtGenerate").Text
	End Function
	
	<Fact>
	Sub ChoosingAChassisFillsItsLists()
		Pick("lstChassis", "B - Tri-Rail")
		Assert.Equal({"N - Tri-Rail"}, List("lstRollcage").Items.Cast(Of String)())
		Assert.Equal(8, List("lstBody").Items.Count)
		Assert.Equal("02 - Chevrolet", List("lstRockerCovers").Items(2))
		
		Pick("lstChassis", "G - Gordge")
		Assert.Equal("02 - Ace", List("lstRockerCovers").Items(2))
		
		Pick("lstChassis", "T - Tank")
		Assert.Empty(List("lstRockerCovers").Items)
		Assert.False(List("lstRockerCovers").Enabled)
	End Sub
	
	<Fact>
	Sub ChoosingAGordgeRollcageFillsBodyAndWing()
		Pick("lstChassis", "G - Gordge")
		Pick("lstRollcage", "H")
		Assert.Equal({"3", "9", "C"}, List("lstBody").Items.Cast(Of String)().Select(Function(item) item.Substring(0, 1)))
		Assert.Equal({"01", "31", "32", "33", "34", "35"}, List("lstWing").Items.Cast(Of String)().Select(Function(item) item.Substring(0, 2)))
	End Sub
	
	<Fact>
	Sub GenerateJoinsTheChosenCodes()
		Assert.Equal("?????????", Generate())
		Pick("lstChassis", "B - Tri-Rail")
		Pick("lstRollcage", "N")
		Pick("lstBody", "1")
		Pick("lstBonnet", "02")
		Assert.Equal("BN102????", Generate())
		Pick("lstWing", "03")
		Pick("lstRockerCovers", "05")
		Assert.Equal("BN1020305", Generate())
		
		Pick("lstChassis", "T - Tank")
		Assert.Equal("T??????", Generate())
	End Sub
	
	<Fact>
	Sub EarlierChoicesDoNotOutliveTheListsTheyCameFrom()
		' A chassis change resets every code, and re-enables rocker covers after Tank.
		Pick("lstChassis", "T - Tank")
		Pick("lstRollcage", "N")
		Pick("lstBody", "1")
		Pick("lstBonnet", "02")
		Pick("lstWing", "03")
		Pick("lstChassis", "P - Proctor")
		Assert.Equal("P????????", Generate())
		Assert.True(List("lstRockerCovers").Enabled)
		
		' For Gordge a rollcage change rebuilds body and wing, so their codes go too.
		Pick("lstChassis", "G - Gordge")
		Pick("lstRollcage", "H")
		Pick("lstBody", "C")
		Pick("lstWing", "31")
		Pick("lstRollcage", "J")
		Assert.Equal("GJ???????", Generate())
	End Sub
	
End Class
