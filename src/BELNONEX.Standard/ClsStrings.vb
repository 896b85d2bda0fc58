Imports System

Public Class ClsStrings

    Protected Enum EByteUnit As Integer
        B = 0
        KB = 1
        MB = 2
        GB = 3
        TB = 4
    End Enum

    ''' <summary>
    ''' AsText is ByRef. When AiMaxLineLength is above zero, a line break is inserted into the
    ''' caller's string before each character that would pass that length: "abcdef" with 3 gives
    ''' "abc", "def". Line breaks are not counted as characters. Zero or less only counts existing
    ''' CRLFs. The count starts at 1, so empty text is one line.
    ''' </summary>
    Public Shared Function CountLines(ByRef AsText As String, ByVal AiMaxLineLength As Integer) As Integer
        Dim i, iColumn, iLines As Integer
        iLines = 1
        iColumn = 0
        i = 0
        ' Mid reads the CRLF test's two characters without passing the end of the text. A CR sets
        ' the column to -1, so with its LF the next line starts at column 0.
        Do While i < AsText.Length
            iColumn += 1
            If Mid(AsText, i + 1, 2) = vbCrLf Then
                iLines += 1
                iColumn = -1
            End If
            If (AiMaxLineLength > 0) AndAlso (iColumn > AiMaxLineLength) Then
                AsText = AsText.Insert(i, vbCrLf)
                iLines += 1
                iColumn = -1
            End If
            i += 1
        Loop
        Return iLines
    End Function

    ''' <summary>
    ''' Converts object from unmanaged PChar to Trimmed .NET string 
    ''' </summary>
    Public Shared Function PCharToString(ByVal AarrcPChar() As Char, ByVal AiMaxLength As Integer) As String
        Dim i As Integer
        Dim arrcData() As Char
        Dim iLength As Integer = 0

        ' Stops at the first null character or after AiMaxLength characters, whichever comes
        ' first. AiMaxLength must not exceed the array length.
        For i = 0 To AiMaxLength - 1
            If AarrcPChar(i) = Nothing Then
                Exit For
            End If
            iLength += 1
        Next
        If iLength > 0 Then
            ReDim arrcData(iLength - 1)
            Array.Copy(AarrcPChar, arrcData, iLength)
            Return New String(arrcData)
        Else
            Return ""
        End If
    End Function

    ''' <summary>Turns an integer into a human readable string containing a number and a unit.</summary>
    Public Shared Function PrettyByteSize(ByVal AiBytes As Integer) As String
        Return PrettyByteSize(Convert.ToInt64(AiBytes))
    End Function

    ''' <summary>Turns an long integer into a human readable string containing a number and a unit.</summary>
    Public Shared Function PrettyByteSize(ByVal AiBytes As Long) As String
        Dim dIntermediateResult As Double
        Dim iUnitCount As Integer = 0
        Dim sResult As String

        dIntermediateResult = AiBytes
        ' The threshold is 1000 but the divisor is 1024, so 1000 to 1023 bytes already show in the
        ' next unit. For example, 1000 bytes gives 0.98 KB and 1536 gives 1.50 KB.
        Do While dIntermediateResult >= 1000
            dIntermediateResult /= 1024
            iUnitCount += 1
        Loop
        ' Fewer decimals as the number grows keep about three significant digits: 512 B, 150 KB,
        ' 15.3 MB, 1.50 GB.
        If iUnitCount = 0 Then
            sResult = Math.Round(dIntermediateResult).ToString("##0")
        ElseIf dIntermediateResult >= 100 Then
            sResult = Math.Round(dIntermediateResult).ToString("##0")
        ElseIf dIntermediateResult >= 10 Then
            sResult = Math.Round(dIntermediateResult, 1).ToString("#0.0")
        Else
            sResult = Math.Round(dIntermediateResult, 2).ToString("0.00")
        End If
        ' The unit name is the EByteUnit member whose value equals the number of divisions.
        sResult &= " " & System.Enum.GetName(GetType(EByteUnit), iUnitCount)
        Return sResult
    End Function

End Class
