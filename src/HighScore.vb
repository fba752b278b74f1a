' Shows the top 10 and top 250 high-score tables, filters them by a chosen date, by a question
' count of 1 to 20 and by multiple-choice type, and lets the user clear or print either table.
' Activated reloads the scores and runs FilterScores, which hides top-10 rows, rebuilds the
' top-250 text and sets the flags that enable the Print and Clear buttons. Clearing and printing
' first pass a confirmation or password step through shared globals such as password, pwinstruct
' and passwordok. PrintScores opens a score file into streamToPrint, and PrintPage then reads it
' line by line, applying the same filters, until it stops.
Imports System.IO
Imports System.Math
Imports System.Drawing.Printing

Friend Class HighScore
	''' <summary>
	''' Current filter choices, kept in step with the controls; PrintPage and PrintHeading read
	''' these rather than the controls.
	''' </summary>
	Dim onlydate, only1020, onlymult As Boolean
	''' <summary>
	''' True when at least one row of that table passes the filter; SetPrintClear uses them to
	''' enable the Print and Clear buttons.
	''' </summary>
	Dim printclear10, printclear250 As Boolean
	''' <summary>
	''' True when the filter hides at least one row, so the clear prompt warns that hidden scores
	''' are cleared too.
	''' </summary>
	Dim clear10warn, clear250warn As Boolean
	''' <summary>
	''' Load assigns control values that can raise the change handlers; those handlers exit while
	''' this is False.
	''' </summary>
	Dim IsInitialized As Boolean
	Private printFont As Font
	''' <summary>
	''' Opened by PrintScores and kept as a field so each PrintPage call carries on reading where
	''' the previous page stopped.
	''' </summary>
	Private streamToPrint As StreamReader
	''' <summary>
	''' Picks the top-250 column layout in PrintPage; each Print button sets it before PrintScores
	''' runs.
	''' </summary>
	Private printing250 As Boolean = False
	Private Sub HighScore_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		IsInitialized = False
		' Only X and Y are applied: X is 0 and Y is three quarters of the spare height, e.g. a
		' 1080 screen and a 600 form give (1080-600)*3/4 = 360.
		SetBounds(0, (Screen.PrimaryScreen.Bounds.Height - Me.Height) * 3 / 4, 0, 0, BoundsSpecified.X Or BoundsSpecified.Y)
		DateOnly.Value = Today
		DateOnly.Checked = False
		onlydate = False
		Under20Q.CheckState = CheckState.Unchecked
		only1020 = False
		MultOnly.CheckState = CheckState.Unchecked
		onlymult = False
		printclear10 = True
		printclear250 = True
		clear10warn = False
		clear250warn = False
		IsInitialized = True
	End Sub
	Private Sub HighScore_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
		SetUp.ViewScores.Text = "View Scores"
	End Sub
	Private Sub HighScore_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
		LoadedList.Text = highheader
		LoadScores()
		FilterScores(onlydate, only1020, onlymult)
		SetPrintClear()
	End Sub
	Private Sub SetPrintClear()
		Print10.Enabled = printclear10
		Clear10.Enabled = printclear10
		Print250.Enabled = printclear250
		Clear250.Enabled = printclear250
	End Sub
	Private Sub Clear10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clear10.Click
		Dim msg As String
		If Not nosound Then
			My.Computer.Audio.Stop()
			My.Computer.Audio.Play(My.Resources.SOUNDS_CLICK09, AudioPlayMode.Background)
		End If
		password = password1
		pwinstruct = " to clear Top 10"
		' Status below 2 gets a yes/no confirmation; status 2 or higher goes to PasswordEntry, and
		' passwordok is read afterwards as the outcome.
		If userstatus < 2 Then
			msg = ""
			If clear10warn Then msg = " (including scores not currently displayed)"
			MessageQs.UserMInfo.Text = "Are you sure you wish to clear the Top 10 high score table" & msg & "?"
			MessageQs.ShowDialog()
			passwordok = (querychoice = vbYes)
		Else
			PasswordEntry.ShowDialog()
		End If
		If passwordok Then
			ZeroTopTen()
			printclear10 = False
			Print10.Enabled = False
			Clear10.Enabled = False
			DateOnly.Focus()
		End If
		' Resets passwordok for lower status levels, because the Print handlers skip the password
		' dialog for them and would otherwise stop on an earlier "No".
		If userstatus < 2 Then passwordok = True
	End Sub
	Private Sub Clear250_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clear250.Click
		Dim msg As String
		If Not nosound Then
			My.Computer.Audio.Stop()
			My.Computer.Audio.Play(My.Resources.SOUNDS_CLICK09, AudioPlayMode.Background)
		End If
		password = password2
		pwinstruct = " to clear Top 250"
		If userstatus < 2 Then
			msg = ""
			If clear250warn Then msg = " (including scores not currently displayed)"
			MessageQs.UserMInfo.Text = "Are you sure you wish to clear the Top 250 high score table" & msg & "?"
			MessageQs.ShowDialog()
			passwordok = (querychoice = vbYes)
		Else
			PasswordEntry.ShowDialog()
		End If
		If passwordok Then
			ZeroTop250()
			' Reloads the top-250 list after zeroing it; this handler otherwise follows the Top 10
			' one step for step.
			LoadTop250()
			printclear250 = False
			Print250.Enabled = False
			Clear250.Enabled = False
			DateOnly.Focus()
		End If
		If userstatus < 2 Then passwordok = True
	End Sub
	Private Sub Print10_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Print10.Click
		If Not nosound Then
			My.Computer.Audio.Stop()
			My.Computer.Audio.Play(My.Resources.SOUNDS_CLICK09, AudioPlayMode.Background)
		End If
		password = password1
		pwinstruct = " to print Top 10"
		' Only status 2 is asked for a password; other levels go ahead only if passwordok is
		' already True.
		If userstatus = 2 Then PasswordEntry.ShowDialog(Me)
		If Not passwordok Then Exit Sub
		printing250 = False
		PrintScores(highf1)
	End Sub
	Private Sub Print250_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Print250.Click
		If Not nosound Then
			My.Computer.Audio.Stop()
			My.Computer.Audio.Play(My.Resources.SOUNDS_CLICK09, AudioPlayMode.Background)
		End If
		password = password2
		pwinstruct = " to print Top 250"
		If userstatus = 2 Then PasswordEntry.ShowDialog(Me)
		If Not passwordok Then Exit Sub
		printing250 = True
		PrintScores(highf2)
	End Sub
	Private Sub PrintScores(ByVal F As String)
		Try
			' PrintDocument1.Print raises PrintPage for each page before it returns, so the
			' Finally can close the stream; cancelling either dialog still reaches it.
			streamToPrint = New StreamReader(F)
			Try
				' Set the printer margins (hundredths of an inch; 1" = 2.54cm = 25.4mm)
				PrintDocument1.DefaultPageSettings.Margins = New Margins(100, 100, 100, 100)    ' 1" from edge of paper
				' Set the printer font to a monospaced font (e.g. Courier New, Monospace)
				printFont = New Font("Courier New", 10)
				If PageSetupDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
					If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
						PrintDocument1.Print()
					End If
				End If
			Finally
				streamToPrint.Close()
			End Try
		Catch ex As Exception
			Dim msg As String
			' Err.Number is filled from the caught exception, so the box shows both the number and
			' its text.
			msg = "A printing error has occurred;" & vbCr & "(" & Err.Number & " : " & ErrorToString(Err.Number) & ")" & vbCr & vbCr & "Please close this message box to continue."
			MessageE.UserMInfo.Text = msg
			MessageE.ShowDialog(Me)
		End Try
	End Sub

	Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
		Dim yPos As Single = 0
		Dim linesPerPage As Single = 0
		Dim count As Integer = 0
		Dim leftMargin As Single = e.MarginBounds.Left
		Dim topOfPage As Single = e.MarginBounds.Top
		Dim line As String = Nothing
		Dim lastdone As Boolean = False
		Dim skiprow As Boolean = False
		Dim heading As String = ""
		' Calculate the number of lines per page.
		linesPerPage = e.MarginBounds.Height / printFont.GetHeight(e.Graphics)
		' Read the next line from the file.
		Do While count < linesPerPage
			line = streamToPrint.ReadLine()
			skiprow = False
			' The heading is built when the "Updated " line is read and drawn just below that line
			' further down.
			If Microsoft.VisualBasic.Left(line, 8) = "Updated " Then heading = PrintHeading()
			' And binds tighter than Or, so this stops at the end of the file, or at a line with
			' both " Sententiae Latinae " and " 0/0" once 16 rows are on this page.
			If line Is Nothing Or InStr(line, " Sententiae Latinae ") > 0 And InStr(line, " 0/0") > 0 And count >= 16 Then
				lastdone = True
				Exit Do
			End If
			' Title, "Updated " and blank lines are printed as they stand and are never filtered.
			If Not (Microsoft.VisualBasic.Left(line, 19) = "SENTENTIAE LATINAE " Or Microsoft.VisualBasic.Left(line, 8) = "Updated " Or line = "") Then
				If printing250 Then
					' Each And pairs one filter flag with its own test. The date and "mult" columns
					' follow the top 250 file layout; the question count is read after the first "/",
					' as FilterScores does, since the "/" moves with the number of digits.
					If onlydate And Mid(line, 35, 8) <> String.Format("{0:dd-MM-yy}", DateOnly.Value) Or
						only1020 And Val(Mid(line, InStr(line, "/") + 1)) > 20 Or
						only1020 And Val(Mid(line, InStr(line, "/") + 1)) < 1 Or
						onlymult And Mid(line, 78, 4) <> "mult" Then skiprow = True
					' Drops characters 43 and 44 of each top-250 row before printing.
					line = Microsoft.VisualBasic.Left(line, 42) & Mid(line, 45)
				Else
					If onlydate And Mid(line, 34, 8) <> String.Format("{0:dd-MM-yy}", DateOnly.Value) Or
						only1020 And Val(Mid(line, InStr(line, "/") + 1)) > 20 Or
						only1020 And Val(Mid(line, InStr(line, "/") + 1)) < 1 Or
						onlymult And Mid(line, 76, 4) <> "mult" Then skiprow = True
					' Top-10 rows are shifted one space right and lose character 56.
					line = " " & Microsoft.VisualBasic.Left(line, 55) & Mid(line, 57)
				End If
			End If
			If Not skiprow Then
				yPos = topOfPage + count * printFont.GetHeight(e.Graphics)
				e.Graphics.DrawString(line, printFont, Brushes.Black, leftMargin, yPos, New StringFormat())
				count = count + 1
			End If

			' The heading holds a CrLf and fills two rows, hence count + 2; this can take count
			' past linesPerPage.
			If Not heading = "" Then
				yPos = topOfPage + count * printFont.GetHeight(e.Graphics)
				e.Graphics.DrawString(heading, printFont, Brushes.Black, leftMargin, yPos, New StringFormat())
				count = count + 2
				heading = ""
			End If
		Loop
		' If more lines exist, print another page.
		If Not lastdone Then e.HasMorePages = True Else e.HasMorePages = False

	End Sub
	Private Function PrintHeading() As String
		Dim Headertxt As String = ""
		Dim Listtxt As String = ""
		' For example, date and multiple-choice filters give "List includes only scores on <date>
		' and for multiple choice."; all three give "on <date>, out of 20 or less, and for
		' multiple choice."
		Headertxt = "Printed at " & String.Format("{0:HH:mm}", TimeOfDay) & " on " & String.Format("{0:dd-MM-yy}", Today)
		If onlydate Or only1020 Or onlymult Then
			Listtxt = "List includes only scores "
			If onlydate Then Listtxt = Listtxt & "on " & String.Format("{0:dd-MM-yy}", DateOnly.Value)
			If onlydate And only1020 And onlymult Then Listtxt = Listtxt & ", "
			' Xor adds " and " when the date is joined by exactly one other filter; the all-three
			' case gets ", " here and ", and " below.
			If onlydate And (only1020 Xor onlymult) Then Listtxt = Listtxt & " and "
			If only1020 Then Listtxt = Listtxt & "out of 20 or less"
			If onlydate And only1020 And onlymult Then Listtxt = Listtxt & ", and "
			If Not onlydate And only1020 And onlymult Then Listtxt = Listtxt & " and "
			If onlymult Then Listtxt = Listtxt & "for multiple choice"
			Listtxt = Listtxt & "."
		Else
			Listtxt = "List includes scores achieved on all dates and for all types of test."
		End If
		Headertxt = Headertxt & vbCrLf & Listtxt
		Return Headertxt
	End Function

	Private Sub DateOnly_Change(sender As Object, e As EventArgs) Handles DateOnly.ValueChanged
		If Not IsInitialized Then Exit Sub
		If Not nosound Then
			My.Computer.Audio.Stop()
			My.Computer.Audio.Play(My.Resources.SOUNDS_CLICK05, AudioPlayMode.Background)
		End If
		onlydate = False
		' onlydate follows the picker's check box, so a date counts as a filter only while it is
		' ticked.
		If DateOnly.Checked Then onlydate = True
		FilterScores(onlydate, only1020, onlymult)
	End Sub

	Private Sub Under20Q_CheckStateChanged(sender As Object, e As EventArgs) Handles Under20Q.CheckStateChanged
		If Not IsInitialized Then Exit Sub
		If Not nosound Then
			My.Computer.Audio.Stop()
			My.Computer.Audio.Play(My.Resources.SOUNDS_CLICK05, AudioPlayMode.Background)
		End If
		only1020 = True
		' Only Unchecked clears the flag, so an indeterminate state filters like Checked.
		If Under20Q.CheckState = CheckState.Unchecked Then only1020 = False
		FilterScores(onlydate, only1020, onlymult)
	End Sub

	Private Sub MultOnly_CheckStateChanged(sender As Object, e As EventArgs) Handles MultOnly.CheckStateChanged
		If Not IsInitialized Then Exit Sub
		If Not nosound Then
			My.Computer.Audio.Stop()
			My.Computer.Audio.Play(My.Resources.SOUNDS_CLICK05, AudioPlayMode.Background)
		End If
		onlymult = True
		If MultOnly.CheckState = CheckState.Unchecked Then onlymult = False
		FilterScores(onlydate, only1020, onlymult)
	End Sub

	Private Sub FilterScores(ByVal D As Boolean, ByVal Q As Boolean, ByVal M As Boolean)
		Dim B As Boolean
		Dim row, col, colE As Short
		Dim U As String
		Dim C, Q1, R, T As String
		'if filter applied to top ten list, print clear button is only available if all scores in file are sorted
		printclear10 = False
		clear10warn = False
		' top10 column 1 holds the date from character 8, column 3 the question count after "/",
		' and column 4 the "mult" marker at characters 7 to 10.
		For row = 0 To 9
			U = Mid(top10(row, 1), 8)
			C = Mid(top10(row, 3), InStr(top10(row, 3), "/") + 1)
			Q1 = Mid(top10(row, 4), 7, 4)
			' B True hides the row: "15/20" gives C = "20" and passes the count filter, "18/25"
			' fails it, and an empty C is 0 and fails as well.
			B = (D And U <> String.Format("{0:dd-MM-yy}", DateOnly.Value)) Or (Q And Val(C) > 20) Or (Q And Val(C) < 1) Or (M And Q1 <> "mult")
			If Not B Then printclear10 = True Else clear10warn = True
			ShowHideHighScore(row, B)
		Next row
		T = "Overall Top 250 Scores" & vbCrLf & vbCrLf
		printclear250 = False
		clear250warn = False
		For row = 0 To 249
			U = Mid(top250(row), 35, 8)
			' The count is read from just after the first "/" up to the next space; with no space
			' after it, colE = col, C is empty and Val gives 0.
			col = InStr(top250(row), "/") + 1
			colE = InStr(col, top250(row), " ")
			If colE < col Then colE = col
			C = Mid(top250(row), col, colE - col)
			Q1 = Mid(top250(row), 78, 4)
			' The shown row keeps characters 1 to 27 and 35 to 68, dropping characters 28 to 34.
			R = Microsoft.VisualBasic.Left(top250(row), 27) & Mid(top250(row), 35, 34)
			B = (D And U <> String.Format("{0:dd-MM-yy}", DateOnly.Value)) Or (Q And Val(C) > 20) Or (Q And Val(C) < 1) Or (M And Q1 <> "mult")
			If Not B Then
				T = T & R & vbCrLf
				printclear250 = True
			Else
				clear250warn = True
			End If
		Next row
		TopTotals.Text = T
		' Runs after both loops so the buttons reflect the flags just worked out.
		SetPrintClear()
	End Sub

	Private Sub ShowHideHighScore(ByVal I As Short, ByVal b As Boolean)
		' Each top-10 row is four controls named with the row index, e.g. "_UserName_3", and all
		' four are shown or hidden together.
		Controls("_UserName_" & CStr(I)).Visible = Not b
		Controls("_UserScoreDate_" & CStr(I)).Visible = Not b
		Controls("_UserScore_" & CStr(I)).Visible = Not b
		Controls("_UserResult_" & CStr(I)).Visible = Not b
	End Sub
End Class
