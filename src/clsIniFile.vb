Imports Microsoft.VisualBasic.Compatibility.VB6

Friend Class clsIniFile
	
	Private mstrCustFileName As String
	Private mstrString As String
	Private mlngLenValueEntry As Integer


	Public Function m_zGetProfileString(ByRef zSection As String, ByRef zEntry As String, ByRef zDefault As String) As String

		' Returns value of zEntry from section zSection
		' when zEntry does not exist returns zDefault

        Dim zReturn As String
        Dim zReturnValue As Microsoft.VisualBasic.Compatibility.VB6.FixedLengthString
		Dim Answer As Short
        Dim strMessage As String

		zReturnValue = New Microsoft.VisualBasic.Compatibility.VB6.FixedLengthString(256)

        mstrCustFileName = oSimpleFunc.w_zMakeFullPath(Microsoft.VisualBasic.Compatibility.VB6.Support.GetPath, "Setting.ini")

		If Dir(mstrCustFileName) = "" Then
            strMessage = LoadResString(10001) & vbCr & LoadResString(10002) 'b4.00 1.4
            Answer = MsgBox(strMessage, MsgBoxStyle.Critical, "m_zGetProfileString")
			End
		End If
		
        mlngLenValueEntry = GetPrivateProfileString(zSection, zEntry, zDefault, zReturnValue.Value, Len(zReturnValue.Value), mstrCustFileName)
        zReturn = Microsoft.VisualBasic.Left(zReturnValue.Value, mlngLenValueEntry)

        m_zGetProfileString = zReturn
		Exit Function

	End Function
	
	Public Function m_zWritePrivateProfileString(ByRef zSection As String, ByRef zEntry As String, ByRef mstrString As String) As Short
        Dim strMessage As String
        Dim zReturnValue As Microsoft.VisualBasic.Compatibility.VB6.FixedLengthString
        Dim Answer As Short
		Dim lngReturn As Short
        zReturnValue = New Microsoft.VisualBasic.Compatibility.VB6.FixedLengthString(256)

        mstrCustFileName = oSimpleFunc.w_zMakeFullPath(Microsoft.VisualBasic.Compatibility.VB6.Support.GetPath, "Setting.ini")

		If Dir(mstrCustFileName) = "" Then
            strMessage = LoadResString(10001) & vbCr & LoadResString(10002) 'b4.00 1.4
            Answer = MsgBox(strMessage, MsgBoxStyle.Critical, "m_zWritePrivateProfileString")
			End
		End If
		
		lngReturn = WritePrivateProfileString(zSection, zEntry, mstrString, mstrCustFileName)
		
		m_zWritePrivateProfileString = lngReturn
	End Function
End Class
