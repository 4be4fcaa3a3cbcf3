' Prints a ruled line between two blank lines as a resumable sequence of three stages. When
' graphics output sets HasMorePages, mintPosSub stores the current stage and the method exits, so
' the next call skips earlier stages and starts again at that stage.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Drawing
Imports System.Drawing.Printing

Partial Public Class clsPrint71BS

    Private Sub PrintRuledLine(ByVal intSelectText As Short, ByVal bytLineCount As Byte, ByVal e As PrintPageEventArgs)
        Dim strPrint As String

        ' Stage 1, the leading blank line, runs while mintPosSub is 0 or 1.
        If mintPosSub < 2 Then
            strPrint = " "
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPosSub = 1
                    Exit Sub
                End If
            End If
        End If

        If mintPosSub < 3 Then
            ' A positive intSelectText prints the rule as characters; zero draws it with pens.
            If 0 < intSelectText Then
                ' Semigraphischs Printing
                strPrint = New String("-", 76)
                ' A count of 1 swaps the 76 dashes for 165 equals signs.
                If 1 = bytLineCount Then
                    strPrint = New String("=", 165)
                End If

                PrintString(strPrint, mintLeftMargin, intSelectText, e)
                System.Windows.Forms.Application.DoEvents()

            Else
                ' Printing with GraphicsObject
                Using penThin As New Pen(Color.Black, 0.2)
                    e.Graphics.DrawLine(penThin, 10, mintCurrentY, 125, mintCurrentY)
                End Using
                ' A count of 1 also draws a thick line from x 10 to mlngPrnW over the thin one.
                If 1 = bytLineCount Then
                    Using penThick As New Pen(Color.Black, 0.5)
                        e.Graphics.DrawLine(penThick, 10, mintCurrentY, mlngPrnW, mintCurrentY)
                    End Using
                End If

                If e.HasMorePages = True Then
                    mintPosSub = 2
                    Exit Sub
                End If
            End If

        End If

        ' Stage 3, the trailing blank line; only graphics mode records a page break here.
        If mintPosSub < 4 Then
            strPrint = " "
            PrintString(strPrint, mintLeftMargin, intSelectText, e)
            System.Windows.Forms.Application.DoEvents()
            If intSelectText = 0 Then
                If e.HasMorePages = True Then
                    mintPosSub = 3
                End If
            End If
        End If

    End Sub

End Class
