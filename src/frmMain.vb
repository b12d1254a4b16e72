Public Class frmMain

	''' <summary>
	''' InitializeComponent creates every control, so it must run before any code touches c1 to c6,
	''' txtOut or the buttons.
	''' </summary>
	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call
		' Seeds Rnd from the clock, so each start draws other codes.
		Randomize()
	End Sub

	Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
		' One click refreshes all six labels and then the text box, through the chain that starts
		' in char1.
		char1(sender, e)

	End Sub
	''' <summary>
	''' Picks the first character, then passes control on. char1 through char6 call each other in
	''' sequence and end with finish. sender and e are only handed along.
	''' </summary>
	Private Sub char1(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim vars1 As Integer

		' Rnd returns a value from 0 up to but not including 1, so this gives a whole number from
		' 1 to 35. For example, 0.27 * 35 + 1 = 10.45, and Int makes that 10, which shows "A".
		vars1 = Int(Rnd() * 35 + 1)
		' Draws 1 to 9 map to the digits "1" to "9", and draws 10 to 35 map to "A" to "Z" in
		' order. The same table is repeated in char2 to char6.
		If vars1 = 1 Then c1.Text = "1"
		If vars1 = 2 Then c1.Text = "2"
		If vars1 = 3 Then c1.Text = "3"
		If vars1 = 4 Then c1.Text = "4"
		If vars1 = 5 Then c1.Text = "5"
		If vars1 = 6 Then c1.Text = "6"
		If vars1 = 7 Then c1.Text = "7"
		If vars1 = 8 Then c1.Text = "8"
		If vars1 = 9 Then c1.Text = "9"
		If vars1 = 10 Then c1.Text = "A"
		If vars1 = 11 Then c1.Text = "B"
		If vars1 = 12 Then c1.Text = "C"
		If vars1 = 13 Then c1.Text = "D"
		If vars1 = 14 Then c1.Text = "E"
		If vars1 = 15 Then c1.Text = "F"
		If vars1 = 16 Then c1.Text = "G"
		If vars1 = 17 Then c1.Text = "H"
		If vars1 = 18 Then c1.Text = "I"
		If vars1 = 19 Then c1.Text = "J"
		If vars1 = 20 Then c1.Text = "K"
		If vars1 = 21 Then c1.Text = "L"
		If vars1 = 22 Then c1.Text = "M"
		If vars1 = 23 Then c1.Text = "N"
		If vars1 = 24 Then c1.Text = "O"
		If vars1 = 25 Then c1.Text = "P"
		If vars1 = 26 Then c1.Text = "Q"
		If vars1 = 27 Then c1.Text = "R"
		If vars1 = 28 Then c1.Text = "S"
		If vars1 = 29 Then c1.Text = "T"
		If vars1 = 30 Then c1.Text = "U"
		If vars1 = 31 Then c1.Text = "V"
		If vars1 = 32 Then c1.Text = "W"
		If vars1 = 33 Then c1.Text = "X"
		If vars1 = 34 Then c1.Text = "Y"
		If vars1 = 35 Then c1.Text = "Z"

		char2(sender, e)
	End Sub
	Private Sub char2(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim vars2 As Integer

		vars2 = Int(Rnd() * 35 + 1)
		If vars2 = 1 Then c2.Text = "1"
		If vars2 = 2 Then c2.Text = "2"
		If vars2 = 3 Then c2.Text = "3"
		If vars2 = 4 Then c2.Text = "4"
		If vars2 = 5 Then c2.Text = "5"
		If vars2 = 6 Then c2.Text = "6"
		If vars2 = 7 Then c2.Text = "7"
		If vars2 = 8 Then c2.Text = "8"
		If vars2 = 9 Then c2.Text = "9"
		If vars2 = 10 Then c2.Text = "A"
		If vars2 = 11 Then c2.Text = "B"
		If vars2 = 12 Then c2.Text = "C"
		If vars2 = 13 Then c2.Text = "D"
		If vars2 = 14 Then c2.Text = "E"
		If vars2 = 15 Then c2.Text = "F"
		If vars2 = 16 Then c2.Text = "G"
		If vars2 = 17 Then c2.Text = "H"
		If vars2 = 18 Then c2.Text = "I"
		If vars2 = 19 Then c2.Text = "J"
		If vars2 = 20 Then c2.Text = "K"
		If vars2 = 21 Then c2.Text = "L"
		If vars2 = 22 Then c2.Text = "M"
		If vars2 = 23 Then c2.Text = "N"
		If vars2 = 24 Then c2.Text = "O"
		If vars2 = 25 Then c2.Text = "P"
		If vars2 = 26 Then c2.Text = "Q"
		If vars2 = 27 Then c2.Text = "R"
		If vars2 = 28 Then c2.Text = "S"
		If vars2 = 29 Then c2.Text = "T"
		If vars2 = 30 Then c2.Text = "U"
		If vars2 = 31 Then c2.Text = "V"
		If vars2 = 32 Then c2.Text = "W"
		If vars2 = 33 Then c2.Text = "X"
		If vars2 = 34 Then c2.Text = "Y"
		If vars2 = 35 Then c2.Text = "Z"

		char3(sender, e)
	End Sub
	Private Sub char3(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim vars3 As Integer

		vars3 = Int(Rnd() * 35 + 1)
		If vars3 = 1 Then c3.Text = "1"
		If vars3 = 2 Then c3.Text = "2"
		If vars3 = 3 Then c3.Text = "3"
		If vars3 = 4 Then c3.Text = "4"
		If vars3 = 5 Then c3.Text = "5"
		If vars3 = 6 Then c3.Text = "6"
		If vars3 = 7 Then c3.Text = "7"
		If vars3 = 8 Then c3.Text = "8"
		If vars3 = 9 Then c3.Text = "9"
		If vars3 = 10 Then c3.Text = "A"
		If vars3 = 11 Then c3.Text = "B"
		If vars3 = 12 Then c3.Text = "C"
		If vars3 = 13 Then c3.Text = "D"
		If vars3 = 14 Then c3.Text = "E"
		If vars3 = 15 Then c3.Text = "F"
		If vars3 = 16 Then c3.Text = "G"
		If vars3 = 17 Then c3.Text = "H"
		If vars3 = 18 Then c3.Text = "I"
		If vars3 = 19 Then c3.Text = "J"
		If vars3 = 20 Then c3.Text = "K"
		If vars3 = 21 Then c3.Text = "L"
		If vars3 = 22 Then c3.Text = "M"
		If vars3 = 23 Then c3.Text = "N"
		If vars3 = 24 Then c3.Text = "O"
		If vars3 = 25 Then c3.Text = "P"
		If vars3 = 26 Then c3.Text = "Q"
		If vars3 = 27 Then c3.Text = "R"
		If vars3 = 28 Then c3.Text = "S"
		If vars3 = 29 Then c3.Text = "T"
		If vars3 = 30 Then c3.Text = "U"
		If vars3 = 31 Then c3.Text = "V"
		If vars3 = 32 Then c3.Text = "W"
		If vars3 = 33 Then c3.Text = "X"
		If vars3 = 34 Then c3.Text = "Y"
		If vars3 = 35 Then c3.Text = "Z"

		char4(sender, e)
	End Sub
	Private Sub char4(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim vars4 As Integer

		vars4 = Int(Rnd() * 35 + 1)
		If vars4 = 1 Then c4.Text = "1"
		If vars4 = 2 Then c4.Text = "2"
		If vars4 = 3 Then c4.Text = "3"
		If vars4 = 4 Then c4.Text = "4"
		If vars4 = 5 Then c4.Text = "5"
		If vars4 = 6 Then c4.Text = "6"
		If vars4 = 7 Then c4.Text = "7"
		If vars4 = 8 Then c4.Text = "8"
		If vars4 = 9 Then c4.Text = "9"
		If vars4 = 10 Then c4.Text = "A"
		If vars4 = 11 Then c4.Text = "B"
		If vars4 = 12 Then c4.Text = "C"
		If vars4 = 13 Then c4.Text = "D"
		If vars4 = 14 Then c4.Text = "E"
		If vars4 = 15 Then c4.Text = "F"
		If vars4 = 16 Then c4.Text = "G"
		If vars4 = 17 Then c4.Text = "H"
		If vars4 = 18 Then c4.Text = "I"
		If vars4 = 19 Then c4.Text = "J"
		If vars4 = 20 Then c4.Text = "K"
		If vars4 = 21 Then c4.Text = "L"
		If vars4 = 22 Then c4.Text = "M"
		If vars4 = 23 Then c4.Text = "N"
		If vars4 = 24 Then c4.Text = "O"
		If vars4 = 25 Then c4.Text = "P"
		If vars4 = 26 Then c4.Text = "Q"
		If vars4 = 27 Then c4.Text = "R"
		If vars4 = 28 Then c4.Text = "S"
		If vars4 = 29 Then c4.Text = "T"
		If vars4 = 30 Then c4.Text = "U"
		If vars4 = 31 Then c4.Text = "V"
		If vars4 = 32 Then c4.Text = "W"
		If vars4 = 33 Then c4.Text = "X"
		If vars4 = 34 Then c4.Text = "Y"
		If vars4 = 35 Then c4.Text = "Z"

		char5(sender, e)
	End Sub
	Private Sub char5(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim vars5 As Integer

		vars5 = Int(Rnd() * 35 + 1)
		If vars5 = 1 Then c5.Text = "1"
		If vars5 = 2 Then c5.Text = "2"
		If vars5 = 3 Then c5.Text = "3"
		If vars5 = 4 Then c5.Text = "4"
		If vars5 = 5 Then c5.Text = "5"
		If vars5 = 6 Then c5.Text = "6"
		If vars5 = 7 Then c5.Text = "7"
		If vars5 = 8 Then c5.Text = "8"
		If vars5 = 9 Then c5.Text = "9"
		If vars5 = 10 Then c5.Text = "A"
		If vars5 = 11 Then c5.Text = "B"
		If vars5 = 12 Then c5.Text = "C"
		If vars5 = 13 Then c5.Text = "D"
		If vars5 = 14 Then c5.Text = "E"
		If vars5 = 15 Then c5.Text = "F"
		If vars5 = 16 Then c5.Text = "G"
		If vars5 = 17 Then c5.Text = "H"
		If vars5 = 18 Then c5.Text = "I"
		If vars5 = 19 Then c5.Text = "J"
		If vars5 = 20 Then c5.Text = "K"
		If vars5 = 21 Then c5.Text = "L"
		If vars5 = 22 Then c5.Text = "M"
		If vars5 = 23 Then c5.Text = "N"
		If vars5 = 24 Then c5.Text = "O"
		If vars5 = 25 Then c5.Text = "P"
		If vars5 = 26 Then c5.Text = "Q"
		If vars5 = 27 Then c5.Text = "R"
		If vars5 = 28 Then c5.Text = "S"
		If vars5 = 29 Then c5.Text = "T"
		If vars5 = 30 Then c5.Text = "U"
		If vars5 = 31 Then c5.Text = "V"
		If vars5 = 32 Then c5.Text = "W"
		If vars5 = 33 Then c5.Text = "X"
		If vars5 = 34 Then c5.Text = "Y"
		If vars5 = 35 Then c5.Text = "Z"

		char6(sender, e)
	End Sub
	Private Sub char6(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim vars6 As Integer

		vars6 = Int(Rnd() * 35 + 1)
		If vars6 = 1 Then c6.Text = "1"
		If vars6 = 2 Then c6.Text = "2"
		If vars6 = 3 Then c6.Text = "3"
		If vars6 = 4 Then c6.Text = "4"
		If vars6 = 5 Then c6.Text = "5"
		If vars6 = 6 Then c6.Text = "6"
		If vars6 = 7 Then c6.Text = "7"
		If vars6 = 8 Then c6.Text = "8"
		If vars6 = 9 Then c6.Text = "9"
		If vars6 = 10 Then c6.Text = "A"
		If vars6 = 11 Then c6.Text = "B"
		If vars6 = 12 Then c6.Text = "C"
		If vars6 = 13 Then c6.Text = "D"
		If vars6 = 14 Then c6.Text = "E"
		If vars6 = 15 Then c6.Text = "F"
		If vars6 = 16 Then c6.Text = "G"
		If vars6 = 17 Then c6.Text = "H"
		If vars6 = 18 Then c6.Text = "I"
		If vars6 = 19 Then c6.Text = "J"
		If vars6 = 20 Then c6.Text = "K"
		If vars6 = 21 Then c6.Text = "L"
		If vars6 = 22 Then c6.Text = "M"
		If vars6 = 23 Then c6.Text = "N"
		If vars6 = 24 Then c6.Text = "O"
		If vars6 = 25 Then c6.Text = "P"
		If vars6 = 26 Then c6.Text = "Q"
		If vars6 = 27 Then c6.Text = "R"
		If vars6 = 28 Then c6.Text = "S"
		If vars6 = 29 Then c6.Text = "T"
		If vars6 = 30 Then c6.Text = "U"
		If vars6 = 31 Then c6.Text = "V"
		If vars6 = 32 Then c6.Text = "W"
		If vars6 = 33 Then c6.Text = "X"
		If vars6 = 34 Then c6.Text = "Y"
		If vars6 = 35 Then c6.Text = "Z"

		finish(sender, e)
	End Sub
	''' <summary>
	''' Must run after char6, because it reads the label texts that the chain has just set. The dash
	''' is added here and does not come from Label7.
	''' </summary>
	Private Sub finish(ByVal sender As Object, ByVal e As System.EventArgs)
		txtOut.Clear()
		txtOut.AppendText(c1.Text)
		txtOut.AppendText(c2.Text)
		txtOut.AppendText(c3.Text)
		txtOut.AppendText("-")
		txtOut.AppendText(c4.Text)
		txtOut.AppendText(c5.Text)
		txtOut.AppendText(c6.Text)
	End Sub
	Private Sub btnTM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTM.Click
		' The on/off state is kept only in the button text, so both strings must match the
		' designer text exactly. Any other text makes a click do nothing.
		If btnTM.Text = "Top Most -" Then
			Me.TopMost = True
			btnTM.Text = "Top Most +"
		ElseIf btnTM.Text = "Top Most +" Then
			Me.TopMost = False
			btnTM.Text = "Top Most -"
		End If

	End Sub

	Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
		' The relative file name resolves against the current working directory. True opens the
		' file in append mode and creates it if it is missing.
		Dim sw As New System.IO.StreamWriter("Saved_Codes.txt", True)
		' WriteLine adds a line break, so each saved code sits on its own line.
		sw.WriteLine(txtOut.Text)
		sw.Close()
	End Sub

	Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
		' Me.Width is the outer window width, so it includes the tool-window border. The closed
		' width of 216 is about 210 of client area plus the border. Opening adds 344 - 216 = 128
		' pixels and uncovers btnTM and btnSave, which sit at x = 208 behind the docked btnOpen.
		If Me.Width < 344 Then
			Do
				Me.Width = Me.Width + 1
			Loop Until Me.Width = 344
			' btnOpen is docked to the right edge, so it moves with the edge. Its text alignment
			' flips to show whether the panel is open or closed.
			btnOpen.TextAlign = ContentAlignment.BottomCenter
		ElseIf Me.Width = 344 Then
			Do
				Me.Width = Me.Width - 1
			Loop Until Me.Width = 216
			btnOpen.TextAlign = ContentAlignment.TopCenter

		End If
	End Sub
End Class
