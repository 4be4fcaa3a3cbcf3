''' <summary>
''' Joins a folder and file name with one backslash, tests one character for a hex digit, and times
''' work: sngStartTime stores the Timer mark that sngProgTime subtracts, so call it first.
''' </summary>
Friend Class clsSimpleFunc
	Private sngThisTime As Single

	Public Function w_zMakeFullPath(ByRef zDir As String, ByRef zFName As String) As String
		' "C:\a" and "C:\a\" both give "C:\a\x.txt" for "x.txt".
		If Right(zDir, 1) = "\" Then
			w_zMakeFullPath = zDir & zFName
		Else
			w_zMakeFullPath = zDir & "\" & zFName
		End If
	End Function

	Public Function blnHexCheck(ByVal strData As String) As Boolean
		
		Select Case UCase(strData)
			Case "A", "B", "C", "D", "E", "F"
				blnHexCheck = True
			Case 0 To 9
				blnHexCheck = True
			Case Else
				blnHexCheck = False
		End Select
		
	End Function

	Public Function sngStartTime() As Single
		sngThisTime = DateAndTime.Timer
		sngStartTime = sngThisTime
	End Function
	
	Public Function sngProgTime() As Single
		Dim sngTimeNow As Single
		
		sngTimeNow = DateAndTime.Timer
		sngProgTime = sngTimeNow - sngThisTime
	End Function
End Class
