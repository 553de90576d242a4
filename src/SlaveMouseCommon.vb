Module SlaveMouseCommon
	
	'declaraties 
	Public vscrollbewaar As Boolean
	Public running As Boolean
	
	Public currentactionnumber As Integer
	
	''' <summary>
	''' Values 1 to 15 fit in four bits, as the trailing binary comments show. TOK_NOTHING and
	''' TOK_RANJUM lie outside that range.
	''' </summary>
	Public Const TOK_WAIT As Integer = 1 '0001
	Public Const TOK_LEFT_D As Integer = 2 '0010
	Public Const TOK_RIGHT_D As Integer = 3 '0011
	Public Const TOK_TREMBLE As Integer = 4 '0100
	Public Const TOK_MOVEABS As Integer = 5 '0101
	Public Const TOK_MIDDLE_D As Integer = 6 '0110
	Public Const TOK_CLICK As Integer = 7 '0111
	Public Const TOK_SPRING As Integer = 8 '1000
	Public Const TOK_SPEED As Integer = 9 '1001
	Public Const TOK_LEFT As Integer = 10 '1010
	Public Const TOK_RIGHT As Integer = 11 '1011
	Public Const TOK_MIDDLE As Integer = 12 '1100
	Public Const TOK_LIFETIME As Integer = 13 '1101
	Public Const TOK_TEXT As Integer = 14 '1110
	Public Const TOK_ENTERTEXT As Integer = 15 '1111
	Public Const TOK_NOTHING As Integer = 16 'meta
	Public Const TOK_RANJUM As Integer = 17
	
	
	''' <summary>
	''' Parallel arrays: one entry per action number, and all of them share the same index.
	''' </summary>
	Public iksen(MAXACTIONS) As Integer
	Public ijen(MAXACTIONS) As Integer
	Public active(MAXACTIONS) As Integer
	Public possib(MAXACTIONS) As String
	Public tekst(MAXACTIONS) As String
	Public interval(MAXACTIONS) As Integer
	Public random(MAXACTIONS) As Integer
	Public tremble(MAXACTIONS) As Integer
	Public token(MAXACTIONS) As Integer
	Public ranjum(MAXACTIONS) As Integer

	Sub showhelp()
		Form2.Text = "Help"
        Form2.Label2.Text = "Disclaimer:  THIS SOFTWARE COMES 'AS IS'. I CAN NOT BE HELD RESPONSIBLE FOR ANY DAMAGE OR" & " LOSS OF DATA CAUSED BY THIS PRODUCT DIRECTLY OR INDIRECTLY, WHATEVER THE NATURE OF THE DAMAGE."
        Form2.Label3.Text = " "
        Form2.Label1.Text = "Program actions by pushing the GET button, then click on desired position." & vbLf & "Change the time interval between clicks and the mouse action (left click, ... etc)." & vbLf & "Random means the interval lies in a random value between 1 and the interval chosen." & vbLf & "Tremble means the mouse makes small random moves in between actions." & vbLf & "Then change the action number and repeat your choise." & vbLf & vbLf & vbLf
		' Modal, so the caller waits until the help dialog is closed.
		Form2.ShowDialog()
	End Sub

	''' <summary>
	''' Reads eleven values per slot for slots 0 to 9, in exactly the order CloseFile writes them.
	''' Changing either routine breaks the file format. An empty name does nothing.
	''' </summary>
	Sub OpenFile(ByRef Filename As String)
		'===================================================================================
		'Name:          OpenFile()
		'Purpose:       Opens a file CAUTION: Does NOT check for changes, call 
		'               "Savechecker" first.
		'Arguments:     Filename  - Name of file to open
		'---------------------------------------------------------------------------------- 
		Dim filenumber As Integer
		Dim minputStr As String

		minputStr = ""

		If Filename <> "" Then
			On Error GoTo OpenError
			filenumber = FreeFile
			FileOpen(filenumber, Filename, OpenMode.Input)
			Dim i As Integer
			For i = 0 To 9
				' The "sep" marker line is read and discarded.
				Input(filenumber, minputStr)
				' The stored slot number is read into the loop counter itself.
				Input(filenumber, i)
				Input(filenumber, iksen(i))
				Input(filenumber, ijen(i))
				Input(filenumber, active(i))
				Input(filenumber, possib(i))
				Input(filenumber, tekst(i))
				Input(filenumber, interval(i))
				Input(filenumber, random(i))
				Input(filenumber, tremble(i))
				Input(filenumber, ranjum(i))
			Next i
			FileClose(filenumber)
			Exit Sub
OpenError: 
			MessageBox.Show("Error encountered while trying to open file, please retry.", "Text Editor", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			FileClose(filenumber)
			Exit Sub
		End If
	End Sub

	''' <summary>
	''' Writes eleven lines per slot for slots 0 to 9, so slot 10 is never stored. On success,
	''' Filename is set to "Untitled" through ByRef.
	''' </summary>
	Sub CloseFile(ByRef Filename As String)
		'===================================================================================
		'Name:          CloseFile()
		'Purpose:       lijkt meer op een SaveFile, dus saveas
		'--------------------------------------------------------------------------------
		Dim filenumber As Integer
		Dim tel As Integer
		On Error GoTo Closeerror
		If Filename <> "" Then
			If Dir(Filename) <> "" Then
				
				' Button2 makes No the default answer, so pressing Enter keeps the existing file.
				Dim response As System.Windows.Forms.DialogResult = MessageBox.Show("Overwrite existing file?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
				If response = Windows.Forms.DialogResult.No Then
					Exit Sub
				End If
			End If
			filenumber = FreeFile
			FileOpen(filenumber, Filename, OpenMode.Output)
			For tel = 0 To 9
				PrintLine(filenumber, "sep")
				PrintLine(filenumber, tel)
				PrintLine(filenumber, iksen(tel))
				PrintLine(filenumber, ijen(tel))
				PrintLine(filenumber, active(tel))
				PrintLine(filenumber, possib(tel))
				' Input splits at commas, so a text that holds one is written in quotes; other texts stay plain, as a quote inside them would end a quoted one.
				If InStr(tekst(tel), ",") > 0 Then WriteLine(filenumber, tekst(tel)) Else PrintLine(filenumber, tekst(tel))
				PrintLine(filenumber, interval(tel))
				PrintLine(filenumber, random(tel))
				PrintLine(filenumber, tremble(tel))
				PrintLine(filenumber, ranjum(tel))
			Next tel
			FileClose(filenumber)
			Filename = "Untitled"
		End If
		Exit Sub
Closeerror: 
		MessageBox.Show("Error occurred while trying to close file, please retry.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		' Closing writes what is still pending, so it can raise the same error again; the file is released all the same.
		On Error GoTo -1
		On Error Resume Next
		FileClose(filenumber)
		
	End Sub

	''' <summary>
	''' Copies the form fields into slot nb. It does nothing while vscrollbewaar is set or playback
	''' is running, and it always returns 0.
	''' </summary>
	Function bewaaraction(ByRef nb As Integer)
		Dim commandocode As Integer
		If vscrollbewaar Then
			bewaaraction = 0
			Exit Function
		End If
		If running Then
			bewaaraction = 0
			Exit Function
		End If
		If (nb >= 0 And nb <= MAXACTIONS) Then
			iksen(nb) = CInt(Val(Form1.xpos.Text))
			ijen(nb) = CInt(Val(Form1.ypos.Text))
			active(nb) = CInt(Form1.activecheck.CheckState)
			possib(nb) = Form1.possibilities.Text
			tekst(nb) = Form1.tekstveld.Text
			interval(nb) = CInt(Val(Form1.tijdveld.Text))
			random(nb) = CInt(Form1.randomcheck.CheckState)
			tremble(nb) = CInt(Form1.tremblecheck.CheckState)
			' Random Jump distance comes from the same text field as the typed text. Val gives 25
			' for "25" and 0 for non-numeric text.
			ranjum(nb) = CInt(Val(Form1.tekstveld.Text))
			Dim cv As String
			cv = Form1.possibilities.Text
			' If the label matches none of these, commandocode stays 0.
			If (0 = String.Compare(cv, "Nothing")) Then commandocode = TOK_NOTHING
			If (0 = String.Compare(cv, "Left Click")) Then commandocode = TOK_LEFT
			If (0 = String.Compare(cv, "Right Click")) Then commandocode = TOK_RIGHT
			If (0 = String.Compare(cv, "Middle Click")) Then commandocode = TOK_MIDDLE
			If (0 = String.Compare(cv, "Left Double Click")) Then commandocode = TOK_LEFT_D
			If (0 = String.Compare(cv, "Right Double Click")) Then commandocode = TOK_RIGHT_D
			If (0 = String.Compare(cv, "Middle Double Click")) Then commandocode = TOK_MIDDLE_D
			If (0 = String.Compare(cv, "Write text")) Then commandocode = TOK_TEXT
			If (0 = String.Compare(cv, "Random Jump")) Then commandocode = TOK_RANJUM
			token(nb) = commandocode
			
		End If
		bewaaraction = 0
	End Function

	Function displayaction(ByRef nb As Integer)
		If (nb >= 0 And nb <= MAXACTIONS) Then
			Form1.xpos.Text = CStr(iksen(nb))
			Form1.ypos.Text = CStr(ijen(nb))
			Form1.activecheck.CheckState = CType(active(nb), System.Windows.Forms.CheckState)
			Form1.possibilities.Text = possib(nb)
			Form1.tekstveld.Text = tekst(nb)
			Form1.tijdveld.Text = CStr(interval(nb))
			Form1.randomcheck.CheckState = CType(random(nb), System.Windows.Forms.CheckState)
			Form1.tremblecheck.CheckState = CType(tremble(nb), System.Windows.Forms.CheckState)
			Form1.actionnumber.Text = CStr(nb)
			' Both Write text and Random Jump use the text field, so it is shown for either.
			If (0 = String.Compare(Form1.possibilities.Text, "Write text")) Then
				Form1.tekstveld.Visible = True
				Form1.Frame4.Text = "What to do ?                    /         Text"
			Else
                If (0 = String.Compare(Form1.possibilities.Text, "Random Jump")) Then
                    Form1.tekstveld.Visible = True
                    Form1.Frame4.Text = "How far ?"
                Else

                    Form1.tekstveld.Visible = False
                    Form1.Frame4.Text = "What to do ? "
                End If
			End If
		End If
		displayaction = 0
	End Function

	Function zetstatus(ByRef cs As String)
		Form1.statuslabel.Text = cs
		zetstatus = 0
	End Function
	''' <summary>
	''' Clears running, stops the timer, redisplays the current slot and re-enables editing.
	''' </summary>
	Function dostop()
			running = False
            Form1.startbutton.Text = "Start Automatic Movement"
            Call zetstatus("Automation stopped")
            
            Form1.Timer1.Enabled = False
			displayaction(currentactionnumber) 'show all settings
            zetgreyonoff(True)
			dostop = 0
	End Function
	''' <summary>
	''' True unlocks the editing controls and menus; False locks them.
	''' </summary>
	Sub zetgreyonoff(ByRef flag As Boolean)
		Form1.Frame1.Enabled = flag
		Form1.mnuFile.Enabled = flag
		Form1.Help.Enabled = flag
		Form1.xpos.Enabled = flag
		Form1.ypos.Enabled = flag
		Form1.activecheck.Enabled = flag
		Form1.possibilities.Enabled = flag
		Form1.tekstveld.Enabled = flag
		Form1.tijdveld.Enabled = flag
		Form1.randomcheck.Enabled = flag
		Form1.tremblecheck.Enabled = flag
		Form1.getbutton.Enabled = flag
	End Sub
	
	''' <summary>
	''' The program's website. Its real address is not in the sources: this one points at this machine.
	''' </summary>
	Public Const WEBSITE As String = "http://localhost/"
	
	Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
	
	Sub naarwebsite(ByVal hwnd As Integer)
		ShellExecute(hwnd, "open", WEBSITE, "", "", 1)
	End Sub
	
	Declare Sub mouse_event Lib "user32" (ByVal dwFlags As Integer, ByVal dx As Integer, ByVal dy As Integer, ByVal cButtons As Integer, ByVal dwExtraInfo As Integer)
	Declare Sub keybd_event Lib "user32" (ByVal bVk As Byte, ByVal bScan As Byte, ByVal dwFlags As Integer, ByVal dwExtraInfo As Integer)
	Declare Function VkKeyScan Lib "user32" Alias "VkKeyScanA" (ByVal ch As Char) As Short
	
	''' <summary>
	''' Moves the mouse to slot nb's position and does the action that token(nb) holds.
	''' </summary>
	Sub doeactie(ByVal nb As Integer)
		Dim afstand As Integer
		System.Windows.Forms.Cursor.Position = New System.Drawing.Point(iksen(nb), ijen(nb))
		Select Case token(nb)
			Case TOK_LEFT : klik(&H2, 1)
			Case TOK_RIGHT : klik(&H8, 1)
			Case TOK_MIDDLE : klik(&H20, 1)
			Case TOK_LEFT_D : klik(&H2, 2)
			Case TOK_RIGHT_D : klik(&H8, 2)
			Case TOK_MIDDLE_D : klik(&H20, 2)
			Case TOK_TEXT : typ(tekst(nb))
			Case TOK_RANJUM
				afstand = 2 * ranjum(nb) + 1
				System.Windows.Forms.Cursor.Position = New System.Drawing.Point(iksen(nb) - ranjum(nb) + Int(Rnd() * afstand), ijen(nb) - ranjum(nb) + Int(Rnd() * afstand))
		End Select
	End Sub
	
	''' <summary>
	''' Presses and releases a mouse button keer times: neer is its MOUSEEVENTF_ down flag, and the up flag is twice that.
	''' </summary>
	Sub klik(ByVal neer As Integer, ByVal keer As Integer)
		Dim tel As Integer
		For tel = 1 To keer
			mouse_event(neer, 0, 0, 0, 0)
			mouse_event(neer * 2, 0, 0, 0, 0)
		Next tel
	End Sub
	
	''' <summary>
	''' Types woord key by key, with shift (VK_SHIFT) where VkKeyScan asks for it; a character without a key is left out.
	''' </summary>
	Sub typ(ByVal woord As String)
		Dim tel As Integer
		Dim toets As Short
		For tel = 1 To Len(woord)
			toets = VkKeyScan(GetChar(woord, tel))
			If toets <> -1 Then
				If (toets And &H100) <> 0 Then keybd_event(&H10, 0, 0, 0)
				keybd_event(toets And &HFF, 0, 0, 0)
				keybd_event(toets And &HFF, 0, 2, 0)
				If (toets And &H100) <> 0 Then keybd_event(&H10, 0, 2, 0)
			End If
		Next tel
	End Sub
End Module
