' Reads and writes whole data files as byte or string arrays, and deletes files, using the legacy
' VB file-number API. Each method builds a full path from a directory and a file name through
' oSimpleFunc.w_zMakeFullPath, falling back to the application path when the directory is empty.
' It records that path in a shared field so error messages can show it. Files are opened, read or
' written in one pass, and closed before the method returns. blnGetEEPROMData, blnPutBinaryData
' and blnDelFile trap errors, play the configured warning sound when sound is enabled and show a
' critical message box. blnPutBinaryData can first stamp a two-byte checksum into the end of the
' buffer.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility.VB6

Friend Class clsFileControl
    ''' <summary>
    ''' File number from FreeFile for the call in progress; the error handlers use it to close the
    ''' file that was opened.
    ''' </summary>
    Private mintFreeFileNo As Short
    ''' <summary>
    ''' Full path of the most recent operation, reused by the error messages.
    ''' </summary>
    Private mstrResultPathName As String
    '-------------------------------------------------------------------------------
    ' Name          : blnGetBinaryData
    ' Return        :   Boolean value.
    'True =        :   Success.
    'False =       :   Error.
    ' Date/Version  : 1999.08.10
    ' Up date       : 1999.09.20
    '-------------------------------------------------------------------------------
    Public Function blnGetBinaryData(ByVal strDirPath As String, ByVal strFileName As String, ByRef bytRetItemBuff() As Byte, ByRef bytReadRetItemBuff() As Byte, ByVal lngGetBuffSize As Integer) As Boolean
        Dim lngItemSize As Integer
        ' The bound is inclusive, so the buffer holds lngGetBuffSize + 1 bytes, from 0 to
        ' lngGetBuffSize.
        Dim bytGetItemBuff(lngGetBuffSize) As Byte
        'file path
        If strDirPath = "" Then
            ChDir(Compatibility.VB6.GetPath)
            strDirPath = CurDir()
        End If
        mstrResultPathName = oSimpleFunc.w_zMakeFullPath(strDirPath, strFileName)
        ' A missing file returns False quietly, with no message and no file opened.
        If Dir(mstrResultPathName) = "" Then blnGetBinaryData = False : Exit Function
        '''file open
        mintFreeFileNo = FreeFile
        FileOpen(mintFreeFileNo, mstrResultPathName, OpenMode.Binary, OpenAccess.Read, OpenShare.LockRead)
        ' FileGet on a byte array reads as many bytes as the array holds, starting at the file's
        ' beginning.
        FileGet(mintFreeFileNo, bytGetItemBuff) 'get data
        '''file close
        FileClose(mintFreeFileNo)
        '''allocate to return array
        For lngItemSize = 0 To lngGetBuffSize
            bytRetItemBuff(lngItemSize) = bytGetItemBuff(lngItemSize)
            bytReadRetItemBuff(lngItemSize) = bytGetItemBuff(lngItemSize)
        Next lngItemSize
        blnGetBinaryData = True 'return data
        Exit Function
    End Function
    '-------------------------------------------------------------------------------
    ' Name          : blnGetEEPROMData
    ' Return        :   Boolean value.
    'True =        :   Success.
    'False =       :   Error.
    ' Date/Version  : 1999.08.10
    ' Up date       : 1999.09.20
    '-------------------------------------------------------------------------------
    Public Function blnGetEEPROMData(ByVal strDirPath As String, ByVal strFileName As String, ByRef bytRetItemBuff() As Byte, ByRef bytReadRetItemBuff() As Byte, ByVal lngGetBuffSize As Integer) As Boolean
        ' Same read as blnGetBinaryData, but any runtime error after this point goes to the
        ' handler below instead of reaching the caller.
        On Error GoTo ErrGetData
        Dim lngItemSize As Integer
        Dim bytGetItemBuff(lngGetBuffSize) As Byte
        'file path
        If strDirPath = "" Then
            ChDir(Compatibility.VB6.GetPath)
            strDirPath = CurDir()
        End If
        mstrResultPathName = oSimpleFunc.w_zMakeFullPath(strDirPath, strFileName)
        If Dir(mstrResultPathName) = "" Then blnGetEEPROMData = False : Exit Function
        '''file open
        mintFreeFileNo = FreeFile
        FileOpen(mintFreeFileNo, mstrResultPathName, OpenMode.Binary, OpenAccess.Read, OpenShare.LockRead)
        FileGet(mintFreeFileNo, bytGetItemBuff) 'get data
        '''file close
        FileClose(mintFreeFileNo)
        '''allocate to return array
        For lngItemSize = 0 To lngGetBuffSize
            bytRetItemBuff(lngItemSize) = bytGetItemBuff(lngItemSize)
            bytReadRetItemBuff(lngItemSize) = bytGetItemBuff(lngItemSize)
        Next lngItemSize
        blnGetEEPROMData = True 'return data
        Exit Function
' The handler closes the file number, warns with sound when gintSoundOnOff is nonzero, shows
' resource string 10056 with the path and returns False.
ErrGetData:
        FileClose(mintFreeFileNo)
        If (gintSoundOnOff <> 0) Then glngPlaySoundA = sndPlaySound((gstrMediaPath & gstrWorning), 2)
        Dim strErrMsg As String
        strErrMsg = LoadResString(10056) & Chr(13) & "File:" & mstrResultPathName
        gintResult = MsgBox(strErrMsg, MsgBoxStyle.Critical, "blnGetEEROMData")
        blnGetEEPROMData = False
    End Function
    '-------------------------------------------------------------------------------
    ' Name          : blnGetStringData
    ' Return        :   Boolean value.
    'True =        :   Success.
    'False =       :   Error.
    ' Date/Version  : 1999.08.10
    ' Up date       : 1999.09.20
    '-------------------------------------------------------------------------------
    Public Function blnGetStringData(ByVal strDirPath As String, ByVal strFileName As String, ByRef strRetItemBuff() As String, ByVal lngGetBuffSize As Integer) As Boolean
        Dim intItemSize As Integer
        Dim strGetItemBuff(lngGetBuffSize) As String
        'file path
        If strDirPath = "" Then
            ChDir(Compatibility.VB6.GetPath)
            strDirPath = CurDir()
        End If
        ' The path is always rebuilt from the application path, so strDirPath affects only the
        ' current-directory change above.
        strDirPath = Compatibility.VB6.GetPath
        mstrResultPathName = oSimpleFunc.w_zMakeFullPath(strDirPath, strFileName)
        If Dir(mstrResultPathName) = "" Then blnGetStringData = False : Exit Function
        '''file open
        mintFreeFileNo = FreeFile
        FileOpen(mintFreeFileNo, mstrResultPathName, OpenMode.Binary, OpenAccess.Read, OpenShare.LockRead)
        ' The string array receives lngGetBuffSize + 1 elements read in binary mode;
        ' strRetItemBuff needs at least that many slots.
        FileGet(mintFreeFileNo, strGetItemBuff) 'get data
        '''file close
        FileClose(mintFreeFileNo)
        '''allocate to return array
        For intItemSize = 0 To lngGetBuffSize
            strRetItemBuff(intItemSize) = strGetItemBuff(intItemSize)
        Next intItemSize
        blnGetStringData = True 'return data
    End Function
    '-------------------------------------------------------------------------------
    ' Name          : blnPutBinaryData
    ' Return        :   Boolean value.
    'True =        :   Success.
    'False =       :   Error.
    ' Date/Version  : 1999.08.10
    ' Up date       : 1999.09.20
    ' Memo          :'' set check_sum data at the end of put data buffer
    '   CheckSum routine is compelted now.
    '-------------------------------------------------------------------------------
    Public Function blnPutBinaryData(ByVal strDirPath As String, ByVal strFileName As String, ByRef bytPutItem() As Byte) As Boolean
        ' Errors from opening, the checksum or writing all go to PutBinaryData, which reports
        ' strDirPath as given, so an empty argument shows the resolved current directory.
        On Error GoTo PutBinaryData
        If strDirPath = "" Then
            ChDir(Compatibility.VB6.GetPath)
            strDirPath = CurDir()
        End If
        mstrResultPathName = oSimpleFunc.w_zMakeFullPath(strDirPath, strFileName)
        mintFreeFileNo = FreeFile
        FileOpen(mintFreeFileNo, mstrResultPathName, OpenMode.Binary, OpenAccess.Write, OpenShare.LockWrite)
        Dim dblSum As Double
        Dim dblSum1 As Double
        Dim lngLoop As Integer
        Dim strErrMsg As String
        ' The checksum applies only when gstrRadioSelect converts to 2; a non-numeric value raises
        ' an error that goes to the handler.
        If CDbl(gstrRadioSelect) = 2 Then
            dblSum1 = 0.0#
            ' The checksum covers every byte except the last two. With UBound 5, bytes 0 to 3 are
            ' summed and the loop leaves dblSum at 4, so the checksum goes into bytes 4 and 5.
            For dblSum = 0.0# To UBound(bytPutItem) - 2
                dblSum1 = dblSum1 + bytPutItem(dblSum)
            Next dblSum
            ' The high byte of the low 16 bits is stored first and the low byte last; a sum of 291
            ' gives 1 and 35, and any sum above 65535 keeps only its low 16 bits.
            bytPutItem(dblSum) = (dblSum1 And &HFF00) \ 256
            bytPutItem(dblSum + 1) = dblSum1 And &HFFS
        End If
        ' Bytes 0 to glngMaxLen are written one at a time, so the buffer must reach at least that
        ' index whatever its own length is.
        For lngLoop = 0 To glngMaxLen
            FilePut(mintFreeFileNo, bytPutItem(lngLoop))
        Next lngLoop
        FileClose(mintFreeFileNo) ' File Close
        blnPutBinaryData = True
        Exit Function
PutBinaryData:
        FileClose(mintFreeFileNo)
        If (gintSoundOnOff <> 0) Then glngPlaySoundA = sndPlaySound((gstrMediaPath & gstrWorning), 2)
        strErrMsg = LoadResString(10006) & Chr(13) & Chr(13) & "Path:" & strDirPath
        gintResult = MsgBox(strErrMsg, MsgBoxStyle.Critical, "blnPutBinaryData")
        blnPutBinaryData = False
    End Function
    '-------------------------------------------------------------------------------
    ' Name          : blnDelFile
    ' Return        :   Boolean value.
    'True =        :   Success.
    'False =       :   Error.
    ' Date/Version  : 1999.08.10
    ' Up date       : 1999.09.20
    '-------------------------------------------------------------------------------
    Public Function blnDelFile(ByVal strDirPath As String, ByVal strDelFileName As String) As Boolean
        On Error GoTo DelFileError
        Dim objFs As Object
        Dim objFile As Object
        ' The file is deleted through a late-bound Scripting.FileSystemObject rather than through
        ' the file-number API used elsewhere here.
        objFs = CreateObject("Scripting.FileSystemObject")
        If strDirPath = "" Then
            ChDir(Compatibility.VB6.GetPath)
            strDirPath = CurDir()
        End If
        mstrResultPathName = oSimpleFunc.w_zMakeFullPath(strDirPath, strDelFileName)
        ' GetFile raises an error when the file does not exist, so a missing file ends in the
        ' message box and False.
        objFile = objFs.GetFile(mstrResultPathName)
        objFile.Delete()
        ' Release object references
        objFs = Nothing
        objFile = Nothing
        blnDelFile = True
        Exit Function
' Resource strings 10011 and 10012 are shown together with the full path that failed.
DelFileError:
        If (gintSoundOnOff <> 0) Then glngPlaySoundA = sndPlaySound((gstrMediaPath & gstrWorning), 2)
        Dim strErrMsg As String
        strErrMsg = LoadResString(10011) & Chr(13) & LoadResString(10012) & Chr(13) & "File:" & mstrResultPathName
        gintResult = MsgBox(strErrMsg, MsgBoxStyle.Critical, "blnDelFile")
        blnDelFile = False
    End Function
End Class
