''' <summary>
''' Moves a list's selection one step up or down, stopping at index 0 and at ListCount - 1, then
''' marks that item selected and returns the new index.
''' </summary>
Friend Class clsUpDownControl
	Enum UPDOWN_SELECT_
		SELECT_UP = 0
		SELECT_DOWN
	End Enum
	
	Function binUpDown(ByVal objCurrentCont As Object, ByVal enmUpDownSelect As UPDOWN_SELECT_, ByVal intListIndex As Short) As Short
		
		Select Case enmUpDownSelect
			Case UPDOWN_SELECT_.SELECT_UP
				If intListIndex > 0 Then
					intListIndex = intListIndex - 1
				End If
			Case UPDOWN_SELECT_.SELECT_DOWN
				If intListIndex < objCurrentCont.ListCount - 1 Then
					intListIndex = intListIndex + 1
				End If
		End Select
		
		objCurrentCont.Selected(intListIndex) = True
		binUpDown = intListIndex
		
	End Function
End Class
