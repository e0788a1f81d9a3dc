''' <summary>
''' Anagram lookup dialog. It checks the typed letters against a minimum length, the grid width and
''' the current clue length. It then turns them into a key with SortStr and asks the database table
''' named by that length for words with the same key. Accept copies the chosen word into Anag and
''' closes the form.
''' </summary>
Public Class frmAnagrams

	Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
		Dim TheQry As String
		Dim minlen As Integer
		Dim maxlen As Integer

		If txtLetters.Text = "" Then
			MessageBox.Show("Please enters letters for your anagram", "Anagram Search", MessageBoxButtons.OK, _
			 MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly, False)
			txtLetters.Focus()
			Return
		End If

		' The word option needs at least 3 letters and the other option needs 8, but only the word
		' option runs a query below.
		If optWord.Checked = True Then
			minlen = 3
		Else
			minlen = 8
		End If
		' The upper bound is the grid's width across.
		maxlen = frmMain.curGrid.sqAcross

		If Len(txtLetters.Text) < minlen Then
			MessageBox.Show("Number of letters must be at least " & Str(minlen), "Anagram Search", MessageBoxButtons.OK, _
			MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly, False)
			txtLetters.SelectAll()
			txtLetters.Focus()
			Return
		End If
		If Len(txtLetters.Text) > maxlen Then
			MessageBox.Show("Number of letters must be no more than " & Str(maxlen), "Anagram Search", MessageBoxButtons.OK, _
			 MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly, False)
			txtLetters.SelectAll()
			txtLetters.Focus()
			Return
		End If

		Dim sorted As String
		sorted = SortStr(txtLetters.Text)
		' maxlen now holds the key length, which also names the table, so 5 letters query table
		' [5].
		maxlen = Len(sorted)
		If maxlen <> frmMain.curGrid.CurClueLen Then
			MessageBox.Show("Number of letters must equal the clue size", "Anagram Search")
			txtLetters.SelectAll()
			txtLetters.Focus()
			Return
		End If

		If optWord.Checked = True Then
			' Single quotes are doubled so the key stays inside the SQL string literal.
			TheQry = "SELECT word from [" & CStr(maxlen) & "] WHERE sorted='" & Replace(sorted, "'", "''") & "'"
			MySet = wDB.OpenRecordset(TheQry)

			If MySet.RecordCount = 0 Then
				MessageBox.Show("Sorry no matches found")
				MySet.Close()
				Exit Sub
			End If
			With MySet
				.MoveFirst()
				Do Until .EOF
					' Results are appended, and the list is cleared only on Load, so repeated
					' searches build up.
					lbResults.Items.Add(.Fields("word").Value)
					.MoveNext()
				Loop
				.Close()
			End With
		End If
	End Sub

	Private Sub frmAnagrams_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		lbResults.Items.Clear()
	End Sub

	Private Sub cmdAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAccept.Click
		' Anag is cleared first, so with no selection it stays empty.
		Anag = ""
		If lbResults.SelectedIndex < 0 Then
			MessageBox.Show("Please select your choice of output", "Anagram Search", MessageBoxButtons.OK, _
			 MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly, False)
		Else
			Anag = CType(lbResults.SelectedItem, String)
			Dispose()
		End If
	End Sub

	Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
		Dispose()
	End Sub
End Class
