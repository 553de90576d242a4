Public Class Form1Tests

	Public Sub New()
		leeg()
		currentactionnumber = 0
		Form1.Show()
	End Sub

	' Empties every slot, as they are when the program starts.
	Private Sub leeg()
		ReDim iksen(MAXACTIONS), ijen(MAXACTIONS), active(MAXACTIONS), possib(MAXACTIONS), tekst(MAXACTIONS), interval(MAXACTIONS), random(MAXACTIONS), tremble(MAXACTIONS), token(MAXACTIONS), ranjum(MAXACTIONS)
	End Sub

	' Programs a slot through Form1's fields, as a user does.
	Private Sub vul(ByVal nb As Integer, ByVal x As Integer, ByVal y As Integer, ByVal wat As String, ByVal tekst As String, ByVal actief As Boolean)
		Form1.VScroll1.Value = nb
		Form1.xpos.Text = CStr(x)
		Form1.ypos.Text = CStr(y)
		Form1.possibilities.SelectedItem = wat
		Form1.tekstveld.Text = tekst
		Form1.tijdveld.Text = "30"
		Form1.activecheck.CheckState = IIf(actief, CheckState.Checked, CheckState.Unchecked)
	End Sub

	' Plays until the pointer has been at so many places (each once in a row), or for 5 seconds, and gives them.
	Private Function speel(ByVal plaatsen As Integer) As List(Of Point)
		Dim gezien As New List(Of Point)
		Dim tot As Date = Now.AddSeconds(5)
		Form1.startbutton.PerformClick()
		Do While Now < tot And gezien.Count < plaatsen
			Application.DoEvents()
			If gezien.Count = 0 OrElse gezien(gezien.Count - 1) <> Cursor.Position Then gezien.Add(Cursor.Position)
		Loop
		Form1.startbutton.PerformClick()
		Return gezien
	End Function

	<Fact>
	Public Sub EachSlotKeepsItsOwnFields()
		Form1.VScroll1.Value = 1
		Form1.xpos.Text = "200"
		Form1.ypos.Text = "150"
		Form1.possibilities.SelectedItem = "Write text"
		Form1.tekstveld.Text = "hi"
		Form1.activecheck.CheckState = CheckState.Checked
		Form1.VScroll1.Value = 2
		Assert.Equal("0", Form1.xpos.Text)
		Assert.False(Form1.tekstveld.Visible)
		Form1.VScroll1.Value = 1
		Assert.Equal("200", Form1.xpos.Text)
		Assert.Equal("150", Form1.ypos.Text)
		Assert.Equal("Write text", Form1.possibilities.Text)
		Assert.Equal("hi", Form1.tekstveld.Text)
		Assert.True(Form1.activecheck.Checked)
		Assert.Equal(TOK_TEXT, token(1))
		Form1.Close()
	End Sub

	<Fact>
	Public Sub StartPlaysTheActiveSlotsInTurnUntilStop()
		vul(0, 100, 100, "Nothing", "", True)
		vul(1, 200, 200, "Nothing", "", False)
		vul(2, 300, 300, "Nothing", "", True)
		Form1.VScroll1.Value = 1
		Cursor.Position = New Point(5, 5)
		Dim gezien As List(Of Point) = speel(6)
		Assert.Equal({New Point(5, 5), New Point(100, 100), New Point(300, 300), New Point(100, 100)}, gezien.Take(4))
		Assert.DoesNotContain(New Point(200, 200), gezien)
		Assert.True(Form1.xpos.Enabled)
		Assert.Equal("Automation stopped", Form1.statuslabel.Text)
		Assert.Equal("200", Form1.ypos.Text)
		Assert.False(Form1.activecheck.Checked)
		Form1.Close()
	End Sub

	<Fact>
	Public Sub RandomJumpLandsWithinItsDistance()
		vul(0, 300, 300, "Random Jump", "20", True)
		Cursor.Position = New Point(300, 300)
		Dim gezien As List(Of Point) = speel(4)
		Assert.True(gezien.Count > 1)
		Assert.All(gezien, Sub(p) Assert.InRange(p.X, 280, 320))
		Assert.All(gezien, Sub(p) Assert.InRange(p.Y, 280, 320))
		Form1.Close()
	End Sub

	' A real click on the screen, through xdotool, and time for the form to take it.
	Private Sub klik(ByVal plek As Point)
		Process.Start("xdotool", "mousemove " & plek.X & " " & plek.Y & " click 1").WaitForExit()
		Dim tot As Date = Now.AddMilliseconds(500)
		Do While Now < tot
			Application.DoEvents()
		Loop
	End Sub

	<Fact>
	Public Sub GetTakesTheNextClickOnTheScreen()
		Form1.VScroll1.Value = 2
		klik(Form1.PointToScreen(New Point(3, Form1.ClientSize.Height - 3)))
		Assert.Equal(0, iksen(2))
		Form1.getbutton.PerformClick()
		klik(New Point(700, 600))
		Assert.Equal(700, iksen(2))
		Assert.Equal(600, ijen(2))
		Form1.Close()
	End Sub

	<Fact>
	Public Sub SavedSlotsComeBackWhenOpened()
		Dim naam As String = System.IO.Path.GetTempFileName()
		System.IO.File.Delete(naam)
		vul(3, 200, 150, "Write text", "hi, you", True)
		vul(10, 50, 60, "Left Click", "", True)
		' (naam) passes a copy: CloseFile sets its argument to "Untitled".
		CloseFile((naam))
		leeg()
		Form1.openslots(naam)
		System.IO.File.Delete(naam)
		Assert.Equal({200, 150, 1, 30}, {iksen(3), ijen(3), active(3), interval(3)})
		Assert.Equal({"Write text", "hi, you"}, {possib(3), tekst(3)})
		Assert.Equal(TOK_TEXT, token(3))
		Assert.Equal(0, iksen(10))
		Assert.Equal("10", Form1.actionnumber.Text)
		Form1.Close()
	End Sub
End Class
