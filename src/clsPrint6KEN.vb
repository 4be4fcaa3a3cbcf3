' Holds the private state that the other parts of this partial class share: a page counter, margin
' and line-back amounts, font and printable-area sizes, a text buffer, the print position,
' counters, flags and COUNTER_ records.
Option Strict Off
Option Explicit On
Partial Friend Class clsPrint6KEN
	
	Private cintPageNum As Short 'ページカウンタ
	Private cintLeftMargin As Short '左マージン量
	Private cintLineBack As Short '行戻し量
	Private clngFonH As Integer '印字文字の高さ
	Private clngPrnH As Integer '印字可能な高さ
	Private clngPrnW As Integer '印字可能な幅
	Private clngMaxLine As Integer '最大行数
	Private cblnLineBackFlg As Boolean '行戻し指令中
	Private cstrTextOutBuff As String 'テキストバッファー
	Private cintCurrentX As Integer '印字位置
	Private cintCurrentY As Integer '印字位置
	Private cblnNoInit As Boolean
	Private cintCnt As Integer
	Private cintChanNameCnt As Integer
	Private cintPos As Integer
	Private cintPosSub As Integer
	Private cintPosSub_2 As Integer
	Private cblnEncodeFlg As Boolean
	Private cblnDecodeFlg As Boolean
	Private cintMiscelCnt As Integer
	Private cintSpace As Integer
	Private cintMAddress As Integer
	Private cbytEncodePos As Byte
	Private cbytDecodePos As Byte
	
	''' <summary>
	''' Declared without bounds, so it is Nothing until ReDim sizes it.
	''' </summary>
	Private typCounter() As COUNTER_
	
End Class
