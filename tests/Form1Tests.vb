Public Class Form1Tests

	<Fact>
	Public Sub EachSlotKeepsItsOwnFields()
		Form1.Show()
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
End Class
