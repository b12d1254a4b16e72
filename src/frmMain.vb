''' <summary>
''' Generates a random six-character code and displays it as three characters, a hyphen, then three
''' more, and offers buttons to pin the window on top, append the code to a text file, and widen or
''' narrow the form. A click on btnNew starts a chain in which char1 through char6 each fill one
''' label, c1 to c6, and each calls the next. The last link, finish, reads all six labels back into
''' txtOut, so the labels act as the shared state between the steps. That order matters: finish only
''' sees the characters that the earlier steps have already written.
''' </summary>
Public Class frmMain

	''' <summary>
	''' The designer call must run before any handler, because every handler below reads or writes
	''' the controls it creates.
	''' </summary>
	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call
		' Seeds Rnd from the clock, so each start draws other codes.
		Randomize()
	End Sub

	''' <summary>
	''' Only starts the chain; the whole code is drawn and shown before this handler returns.
	''' </summary>
	Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
		char1(sender, e)

	End Sub
	''' <summary>
	''' Draws the first character into c1, then hands off to char2. The sender and e arguments are
	''' passed down the chain unchanged and are never read.
	''' </summary>
	Private Sub char1(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim draw1 As Integer

		' Rnd returns a value from 0 up to but not including 1, so this gives a whole number from
		' 1 to 35. For example, 0.27 * 35 + 1 = 10.45, and Int makes that 10, which shows "A".
		draw1 = Int(Rnd() * 35 + 1)
		' Only one of these tests matches, since draw1 is always in 1 to 35, so c1 always gets new
		' text. Values 1 to 9 give the digits and 10 to 35 give A to Z. That makes 35 symbols, and
		' no value produces "0".
		If draw1 = 1 Then c1.Text = "1"
		If draw1 = 2 Then c1.Text = "2"
		If draw1 = 3 Then c1.Text = "3"
		If draw1 = 4 Then c1.Text = "4"
		If draw1 = 5 Then c1.Text = "5"
		If draw1 = 6 Then c1.Text = "6"
		If draw1 = 7 Then c1.Text = "7"
		If draw1 = 8 Then c1.Text = "8"
		If draw1 = 9 Then c1.Text = "9"
		If draw1 = 10 Then c1.Text = "A"
		If draw1 = 11 Then c1.Text = "B"
		If draw1 = 12 Then c1.Text = "C"
		If draw1 = 13 Then c1.Text = "D"
		If draw1 = 14 Then c1.Text = "E"
		If draw1 = 15 Then c1.Text = "F"
		If draw1 = 16 Then c1.Text = "G"
		If draw1 = 17 Then c1.Text = "H"
		If draw1 = 18 Then c1.Text = "I"
		If draw1 = 19 Then c1.Text = "J"
		If draw1 = 20 Then c1.Text = "K"
		If draw1 = 21 Then c1.Text = "L"
		If draw1 = 22 Then c1.Text = "M"
		If draw1 = 23 Then c1.Text = "N"
		If draw1 = 24 Then c1.Text = "O"
		If draw1 = 25 Then c1.Text = "P"
		If draw1 = 26 Then c1.Text = "Q"
		If draw1 = 27 Then c1.Text = "R"
		If draw1 = 28 Then c1.Text = "S"
		If draw1 = 29 Then c1.Text = "T"
		If draw1 = 30 Then c1.Text = "U"
		If draw1 = 31 Then c1.Text = "V"
		If draw1 = 32 Then c1.Text = "W"
		If draw1 = 33 Then c1.Text = "X"
		If draw1 = 34 Then c1.Text = "Y"
		If draw1 = 35 Then c1.Text = "Z"

		' Each character is drawn independently of the others, so repeats within one code are
		' possible, such as "AAB-7A1".
		char2(sender, e)
	End Sub
	''' <summary>
	''' Does the same as char1, but for c2, with its own Rnd draw, and then calls char3.
	''' </summary>
	Private Sub char2(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim draw2 As Integer

		draw2 = Int(Rnd() * 35 + 1)
		If draw2 = 1 Then c2.Text = "1"
		If draw2 = 2 Then c2.Text = "2"
		If draw2 = 3 Then c2.Text = "3"
		If draw2 = 4 Then c2.Text = "4"
		If draw2 = 5 Then c2.Text = "5"
		If draw2 = 6 Then c2.Text = "6"
		If draw2 = 7 Then c2.Text = "7"
		If draw2 = 8 Then c2.Text = "8"
		If draw2 = 9 Then c2.Text = "9"
		If draw2 = 10 Then c2.Text = "A"
		If draw2 = 11 Then c2.Text = "B"
		If draw2 = 12 Then c2.Text = "C"
		If draw2 = 13 Then c2.Text = "D"
		If draw2 = 14 Then c2.Text = "E"
		If draw2 = 15 Then c2.Text = "F"
		If draw2 = 16 Then c2.Text = "G"
		If draw2 = 17 Then c2.Text = "H"
		If draw2 = 18 Then c2.Text = "I"
		If draw2 = 19 Then c2.Text = "J"
		If draw2 = 20 Then c2.Text = "K"
		If draw2 = 21 Then c2.Text = "L"
		If draw2 = 22 Then c2.Text = "M"
		If draw2 = 23 Then c2.Text = "N"
		If draw2 = 24 Then c2.Text = "O"
		If draw2 = 25 Then c2.Text = "P"
		If draw2 = 26 Then c2.Text = "Q"
		If draw2 = 27 Then c2.Text = "R"
		If draw2 = 28 Then c2.Text = "S"
		If draw2 = 29 Then c2.Text = "T"
		If draw2 = 30 Then c2.Text = "U"
		If draw2 = 31 Then c2.Text = "V"
		If draw2 = 32 Then c2.Text = "W"
		If draw2 = 33 Then c2.Text = "X"
		If draw2 = 34 Then c2.Text = "Y"
		If draw2 = 35 Then c2.Text = "Z"

		' Passes on to the fourth character, which char4 writes to c4.
		char3(sender, e)
	End Sub
	Private Sub char3(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim draw3 As Integer

		draw3 = Int(Rnd() * 35 + 1)
		If draw3 = 1 Then c3.Text = "1"
		If draw3 = 2 Then c3.Text = "2"
		If draw3 = 3 Then c3.Text = "3"
		If draw3 = 4 Then c3.Text = "4"
		If draw3 = 5 Then c3.Text = "5"
		If draw3 = 6 Then c3.Text = "6"
		If draw3 = 7 Then c3.Text = "7"
		If draw3 = 8 Then c3.Text = "8"
		If draw3 = 9 Then c3.Text = "9"
		If draw3 = 10 Then c3.Text = "A"
		If draw3 = 11 Then c3.Text = "B"
		If draw3 = 12 Then c3.Text = "C"
		If draw3 = 13 Then c3.Text = "D"
		If draw3 = 14 Then c3.Text = "E"
		If draw3 = 15 Then c3.Text = "F"
		If draw3 = 16 Then c3.Text = "G"
		If draw3 = 17 Then c3.Text = "H"
		If draw3 = 18 Then c3.Text = "I"
		If draw3 = 19 Then c3.Text = "J"
		If draw3 = 20 Then c3.Text = "K"
		If draw3 = 21 Then c3.Text = "L"
		If draw3 = 22 Then c3.Text = "M"
		If draw3 = 23 Then c3.Text = "N"
		If draw3 = 24 Then c3.Text = "O"
		If draw3 = 25 Then c3.Text = "P"
		If draw3 = 26 Then c3.Text = "Q"
		If draw3 = 27 Then c3.Text = "R"
		If draw3 = 28 Then c3.Text = "S"
		If draw3 = 29 Then c3.Text = "T"
		If draw3 = 30 Then c3.Text = "U"
		If draw3 = 31 Then c3.Text = "V"
		If draw3 = 32 Then c3.Text = "W"
		If draw3 = 33 Then c3.Text = "X"
		If draw3 = 34 Then c3.Text = "Y"
		If draw3 = 35 Then c3.Text = "Z"

		' Passes on to the fifth character, which char5 writes to c5.
		char4(sender, e)
	End Sub
	Private Sub char4(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim draw4 As Integer

		draw4 = Int(Rnd() * 35 + 1)
		If draw4 = 1 Then c4.Text = "1"
		If draw4 = 2 Then c4.Text = "2"
		If draw4 = 3 Then c4.Text = "3"
		If draw4 = 4 Then c4.Text = "4"
		If draw4 = 5 Then c4.Text = "5"
		If draw4 = 6 Then c4.Text = "6"
		If draw4 = 7 Then c4.Text = "7"
		If draw4 = 8 Then c4.Text = "8"
		If draw4 = 9 Then c4.Text = "9"
		If draw4 = 10 Then c4.Text = "A"
		If draw4 = 11 Then c4.Text = "B"
		If draw4 = 12 Then c4.Text = "C"
		If draw4 = 13 Then c4.Text = "D"
		If draw4 = 14 Then c4.Text = "E"
		If draw4 = 15 Then c4.Text = "F"
		If draw4 = 16 Then c4.Text = "G"
		If draw4 = 17 Then c4.Text = "H"
		If draw4 = 18 Then c4.Text = "I"
		If draw4 = 19 Then c4.Text = "J"
		If draw4 = 20 Then c4.Text = "K"
		If draw4 = 21 Then c4.Text = "L"
		If draw4 = 22 Then c4.Text = "M"
		If draw4 = 23 Then c4.Text = "N"
		If draw4 = 24 Then c4.Text = "O"
		If draw4 = 25 Then c4.Text = "P"
		If draw4 = 26 Then c4.Text = "Q"
		If draw4 = 27 Then c4.Text = "R"
		If draw4 = 28 Then c4.Text = "S"
		If draw4 = 29 Then c4.Text = "T"
		If draw4 = 30 Then c4.Text = "U"
		If draw4 = 31 Then c4.Text = "V"
		If draw4 = 32 Then c4.Text = "W"
		If draw4 = 33 Then c4.Text = "X"
		If draw4 = 34 Then c4.Text = "Y"
		If draw4 = 35 Then c4.Text = "Z"

		' Passes on to the last character, which char6 writes to c6.
		char5(sender, e)
	End Sub
	Private Sub char5(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim draw5 As Integer

		draw5 = Int(Rnd() * 35 + 1)
		If draw5 = 1 Then c5.Text = "1"
		If draw5 = 2 Then c5.Text = "2"
		If draw5 = 3 Then c5.Text = "3"
		If draw5 = 4 Then c5.Text = "4"
		If draw5 = 5 Then c5.Text = "5"
		If draw5 = 6 Then c5.Text = "6"
		If draw5 = 7 Then c5.Text = "7"
		If draw5 = 8 Then c5.Text = "8"
		If draw5 = 9 Then c5.Text = "9"
		If draw5 = 10 Then c5.Text = "A"
		If draw5 = 11 Then c5.Text = "B"
		If draw5 = 12 Then c5.Text = "C"
		If draw5 = 13 Then c5.Text = "D"
		If draw5 = 14 Then c5.Text = "E"
		If draw5 = 15 Then c5.Text = "F"
		If draw5 = 16 Then c5.Text = "G"
		If draw5 = 17 Then c5.Text = "H"
		If draw5 = 18 Then c5.Text = "I"
		If draw5 = 19 Then c5.Text = "J"
		If draw5 = 20 Then c5.Text = "K"
		If draw5 = 21 Then c5.Text = "L"
		If draw5 = 22 Then c5.Text = "M"
		If draw5 = 23 Then c5.Text = "N"
		If draw5 = 24 Then c5.Text = "O"
		If draw5 = 25 Then c5.Text = "P"
		If draw5 = 26 Then c5.Text = "Q"
		If draw5 = 27 Then c5.Text = "R"
		If draw5 = 28 Then c5.Text = "S"
		If draw5 = 29 Then c5.Text = "T"
		If draw5 = 30 Then c5.Text = "U"
		If draw5 = 31 Then c5.Text = "V"
		If draw5 = 32 Then c5.Text = "W"
		If draw5 = 33 Then c5.Text = "X"
		If draw5 = 34 Then c5.Text = "Y"
		If draw5 = 35 Then c5.Text = "Z"

		char6(sender, e)
	End Sub
	Private Sub char6(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim draw6 As Integer

		draw6 = Int(Rnd() * 35 + 1)
		If draw6 = 1 Then c6.Text = "1"
		If draw6 = 2 Then c6.Text = "2"
		If draw6 = 3 Then c6.Text = "3"
		If draw6 = 4 Then c6.Text = "4"
		If draw6 = 5 Then c6.Text = "5"
		If draw6 = 6 Then c6.Text = "6"
		If draw6 = 7 Then c6.Text = "7"
		If draw6 = 8 Then c6.Text = "8"
		If draw6 = 9 Then c6.Text = "9"
		If draw6 = 10 Then c6.Text = "A"
		If draw6 = 11 Then c6.Text = "B"
		If draw6 = 12 Then c6.Text = "C"
		If draw6 = 13 Then c6.Text = "D"
		If draw6 = 14 Then c6.Text = "E"
		If draw6 = 15 Then c6.Text = "F"
		If draw6 = 16 Then c6.Text = "G"
		If draw6 = 17 Then c6.Text = "H"
		If draw6 = 18 Then c6.Text = "I"
		If draw6 = 19 Then c6.Text = "J"
		If draw6 = 20 Then c6.Text = "K"
		If draw6 = 21 Then c6.Text = "L"
		If draw6 = 22 Then c6.Text = "M"
		If draw6 = 23 Then c6.Text = "N"
		If draw6 = 24 Then c6.Text = "O"
		If draw6 = 25 Then c6.Text = "P"
		If draw6 = 26 Then c6.Text = "Q"
		If draw6 = 27 Then c6.Text = "R"
		If draw6 = 28 Then c6.Text = "S"
		If draw6 = 29 Then c6.Text = "T"
		If draw6 = 30 Then c6.Text = "U"
		If draw6 = 31 Then c6.Text = "V"
		If draw6 = 32 Then c6.Text = "W"
		If draw6 = 33 Then c6.Text = "X"
		If draw6 = 34 Then c6.Text = "Y"
		If draw6 = 35 Then c6.Text = "Z"

		' Every label now holds a new character, so the combined code can be built.
		finish(sender, e)
	End Sub
	''' <summary>
	''' Concatenates the six labels into the displayed code. For example, labels A, 7, Q, 3, Z and 1
	''' give "A7Q-3Z1".
	''' </summary>
	Private Sub finish(ByVal sender As Object, ByVal e As System.EventArgs)
		' Clearing first matters because the text is then appended piece by piece; without this,
		' each new code would be tacked onto the old one.
		txtOut.Clear()
		txtOut.AppendText(c1.Text)
		txtOut.AppendText(c2.Text)
		txtOut.AppendText(c3.Text)
		' The hyphen splits the code into two groups of three.
		txtOut.AppendText("-")
		txtOut.AppendText(c4.Text)
		txtOut.AppendText(c5.Text)
		txtOut.AppendText(c6.Text)
	End Sub
	''' <summary>
	''' The button's own caption holds the on/off state. If the caption matches neither string,
	''' nothing changes.
	''' </summary>
	Private Sub btnTM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTM.Click
		If btnTM.Text = "Top Most -" Then
			Me.TopMost = True
			btnTM.Text = "Top Most +"
		ElseIf btnTM.Text = "Top Most +" Then
			Me.TopMost = False
			btnTM.Text = "Top Most -"
		End If

	End Sub

	''' <summary>
	''' Whatever txtOut holds is saved, even if no code has been generated yet; an empty box adds a
	''' blank line.
	''' </summary>
	Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
		' The True argument opens the file for appending, creating it if it is absent, so earlier
		' codes are kept. The bare file name resolves against the process's current directory.
		Dim sw As New System.IO.StreamWriter("Saved_Codes.txt", True)
		sw.WriteLine(txtOut.Text)
		sw.Close()
	End Sub

	''' <summary>
	''' Toggles the form between 216 and 344 pixels wide, one pixel per pass. The button's text
	''' alignment flips to show which way the next click will go.
	''' </summary>
	Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
		' Any width below 344 counts as narrow and grows to 344. A width above 344 matches neither
		' branch, so nothing happens.
		If Me.Width < 344 Then
			Do
				Me.Width = Me.Width + 1
			Loop Until Me.Width = 344
			btnOpen.TextAlign = ContentAlignment.BottomCenter
		ElseIf Me.Width = 344 Then
			Do
				Me.Width = Me.Width - 1
			Loop Until Me.Width = 216
			btnOpen.TextAlign = ContentAlignment.TopCenter

		End If
	End Sub
End Class
