''' <summary>
''' One test a job, each driving a shown frmMain through its buttons as a user would.
''' The tests share the working directory, so they sit in one class and run one at a time.
''' </summary>
Public Class FormJobsTests

	Private Shared Function Shown() As frmMain
		Dim form As New frmMain()
		form.Show()
		Return form
	End Function

	Private Shared Sub Click(form As frmMain, name As String)
		CType(form.Controls(name), Button).PerformClick()
	End Sub

	<Fact>
	Public Sub NewFillsTheLabelsAndTheCode()
		Using form = Shown()
			' Each click draws all six labels anew: none may keep the text it had before.
			For n = 1 To 100
				For i = 1 To 6
					form.Controls("c" & i).Text = ""
				Next
				Click(form, "btnNew")
				Dim labels = String.Concat(From i In {1, 2, 3, 4, 5, 6} Select form.Controls("c" & i).Text)
				Assert.Matches("^[1-9A-Z]{3}-[1-9A-Z]{3}$", form.Controls("txtOut").Text)
				Assert.Equal(labels.Insert(3, "-"), form.Controls("txtOut").Text)
			Next
		End Using
		' Each start seeds Rnd anew: Rnd(-1) sets it to one fixed state, as every fresh run finds
		' it, and two starts from that state still draw different first codes.
		Dim firstCodes As New List(Of String)
		For n = 1 To 2
			Rnd(-1)
			System.Threading.Thread.Sleep(100)
			Using form = Shown()
				Click(form, "btnNew")
				firstCodes.Add(form.Controls("txtOut").Text)
			End Using
		Next
		Assert.NotEqual(firstCodes(0), firstCodes(1))
	End Sub

	<Fact>
	Public Sub TopMostTogglesWithItsText()
		Using form = Shown()
			Click(form, "btnTM")
			Assert.True(form.TopMost)
			Assert.Equal("Top Most +", form.Controls("btnTM").Text)
			Click(form, "btnTM")
			Assert.False(form.TopMost)
			Assert.Equal("Top Most -", form.Controls("btnTM").Text)
		End Using
	End Sub

	<Fact>
	Public Sub SaveAppendsEachCodeAsALine()
		Dim before = Environment.CurrentDirectory
		Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
		Directory.CreateDirectory(folder)
		Try
			Environment.CurrentDirectory = folder
			File.WriteAllText("Saved_Codes.txt", "OLD-OLD" & Environment.NewLine)
			Dim codes As New List(Of String)
			Using form = Shown()
				For n = 1 To 2
					Click(form, "btnNew")
					Click(form, "btnSave")
					codes.Add(form.Controls("txtOut").Text)
				Next
			End Using
			Assert.Equal({"OLD-OLD", codes(0), codes(1)}, File.ReadAllLines(Path.Combine(folder, "Saved_Codes.txt")))
		Finally
			Environment.CurrentDirectory = before
			Directory.Delete(folder, True)
		End Try
	End Sub

	<Fact>
	Public Sub SidePanelOpensAndCloses()
		Using form = Shown()
			Click(form, "btnOpen")
			Assert.Equal(344, form.Width)
			Assert.True(form.ClientRectangle.Contains(form.Controls("btnTM").Bounds))
			Assert.True(form.ClientRectangle.Contains(form.Controls("btnSave").Bounds))
			Click(form, "btnOpen")
			Assert.Equal(216, form.Width)
		End Using
	End Sub
End Class
