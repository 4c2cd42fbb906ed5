' Helpers for a Windows Forms tool: they colour labels by state, convert between hex text and
' bytes, clean up script lines, test bits, zero-pad numbers, and turn clock counts into period,
' on-time, frequency and duty strings. HEX2BYTE uses CK_HEX to filter its input, and CAL_WIDTH
' formats its results through ADD_UNIT_US and ADD_UNIT_HZ.
Imports System.Text.RegularExpressions
Imports System

Module general
    ''' <summary>
    ''' EN 1 gives bold blue, EN 2 gives bold red, and any other value restores regular weight and
    ''' the default text colour.
    ''' </summary>
    Sub Change_Label_Color(ByRef targLabel As Label, EN As Integer)
        If EN = 1 Then
            targLabel.Font = New Font("MS UI Gothic", 9, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
            targLabel.ForeColor = Color.Blue
        ElseIf EN = 2 Then
            targLabel.Font = New Font("MS UI Gothic", 9, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
            targLabel.ForeColor = Color.Red
        Else
            targLabel.Font = New Font("MS UI Gothic", 9, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
            targLabel.ForeColor = SystemColors.ControlText
        End If
    End Sub

    ''' <summary>
    ''' Tokens that fail CK_HEX are dropped silently, so the result can be shorter than the input;
    ''' {"0A","zz","F"} gives {10, 15}. With no valid tokens CNT stays 0 and ReDim BUFF(-1) yields
    ''' an empty array.
    ''' </summary>
    Function HEX2BYTE(DAT() As String) As Byte()
        Dim OUTDAT() As String
        Dim BUFF() As Byte
        Dim I As Integer
        Dim CNT As Integer = 0

        ReDim OUTDAT(DAT.Length - 1)

        For I = 0 To DAT.Length - 1
            If CK_HEX(DAT(I)) = True Then
                OUTDAT(CNT) = DAT(I)
                CNT += 1
            End If
        Next

        ReDim BUFF(CNT - 1)

        For I = 0 To CNT - 1
            ' The "&H" prefix lets VB's implicit string-to-Byte conversion read the token as
            ' hexadecimal.
            BUFF(I) = "&H" & OUTDAT(I)
        Next

        Return BUFF
    End Function

    Function BYTE2HEX(byteDAT As Byte) As String
        Dim OUTDAT As String

        ' Hex adds no leading zero, so single digits are padded: 5 gives "05" and 171 gives "AB".
        If byteDAT < 16 Then
            OUTDAT = "0" & Hex(byteDAT)
        Else
            OUTDAT = Hex(byteDAT)
        End If

        Return OUTDAT
    End Function

    Function CK_HEX(inHEX As String) As Boolean
        Dim RET As Boolean = False

        If inHEX.Length = 2 Then
            ' The pattern is unanchored, but the length check means both characters must be hex.
            If Regex.IsMatch(inHEX, "[0-9a-fA-F][0-9a-fA-F]") = True Then
                RET = True
            End If
        ElseIf inHEX.Length = 1 Then
            If Regex.IsMatch(inHEX, "[0-9a-fA-F]") = True Then
                RET = True
            End If
        End If

        Return RET
    End Function

    Public Function SET_STYLE(inSTR As String) As String
        ' Drops CR/LF and every '+', turns tabs into spaces, collapses whitespace runs, then trims
        ' the leading space; a tab followed by " a+b" and CRLF becomes "ab".
        Return Regex.Replace(Regex.Replace(Regex.Replace(Regex.Replace(inSTR.Replace(vbCr, "").Replace(vbLf, ""), "\+", String.Empty), "\t", " "), "\s+", " "), "^\s+", String.Empty)
    End Function

    Public Function REMOVE_CRLF(inSTR As String) As String
        Return inSTR.Replace(vbCr, "").Replace(vbLf, "")
    End Function

    Function CK_NUM(inSTR As String) As Boolean
        Dim RET As Boolean = False

        ' Digit-dot-digit groups are stripped first, then digit runs; true only if nothing
        ' remains. "12.5" passes, "1.2.3" leaves "." and fails, and an empty string passes.
        If Regex.Replace(Regex.Replace(inSTR, "\d\.\d", String.Empty), "\d+", String.Empty) = String.Empty Then
            RET = True
        End If

        Return RET
    End Function

    Function CK_BIT(byteIN As Byte, intDIG As Integer) As Integer
        Dim retVAL As Integer

        ' intDIG is a zero-based bit index; byteIN 6 with intDIG 1 gives 6 And 2 = 2, so 1.
        If (byteIN And Math.Pow(2, intDIG)) > 0 Then
            retVAL = 1
        Else
            retVAL = 0
        End If

        Return retVAL
    End Function

    Function ALIGN_DIGIT(intIN As Integer, intDIG As Integer) As String
        Dim outSTR As String
        Dim IND As Integer

        If intDIG < 2 Then
            outSTR = intIN
        Else
            outSTR = intIN

            ' Adds a zero for each place the value falls short of; intIN 7 with intDIG 3 gives
            ' "007", and longer numbers are not truncated.
            For IND = 2 To intDIG
                If intIN < Math.Pow(10, IND - 1) Then
                    outSTR = "0" & outSTR
                End If
            Next

        End If

        Return outSTR
    End Function

    Function CK_NOT_COMMOUT(strIN As String) As Boolean
        Dim stringCH As String
        Dim retVAL As Boolean

        stringCH = strIN
        stringCH = Regex.Replace(stringCH, "\t", " ")
        stringCH = Regex.Replace(stringCH, "\s+", " ")
        stringCH = Regex.Replace(stringCH, "^\s+", String.Empty)

        ' Blank lines and lines starting with // after leading whitespace count as non-code.
        If Regex.Match(stringCH, "^//").Success = True OrElse stringCH = "" Then
            retVAL = False
        Else
            retVAL = True
        End If

        Return retVAL
    End Function

    ''' <summary>
    ''' strOUT needs at least four slots. The unit labels imply dblCLK in MHz: clock 16, intPD 1600
    ''' and intON 400 give "100.000 us", "25.000 us", "10.000 kHz" and ratio "0.250".
    ''' </summary>
    Public Sub CAL_WIDTH(dblCLK As Double, intPD As Integer, intON As Integer, ByRef strOUT() As String)
        Dim dblPERIOD As Double
        Dim dblON As Double
        Dim dblFREQ As Double
        Dim dblRATIO As Double

        dblPERIOD = intPD / dblCLK
        dblON = intON / dblCLK
        dblFREQ = 1 / dblPERIOD
        dblRATIO = dblON / dblPERIOD

        strOUT(0) = ADD_UNIT_US(dblPERIOD)
        strOUT(1) = ADD_UNIT_US(dblON)
        strOUT(2) = ADD_UNIT_HZ(dblFREQ)
        strOUT(3) = dblRATIO.ToString("F3")

    End Sub

    Public Function ADD_UNIT_US(dblIN As Double) As String
        Dim strUNIT As String
        Dim dblVAL As Double

        ' 0.5 becomes "500.000 ns" and 2500 becomes "2.500 ms".
        If dblIN < 1 Then
            dblVAL = dblIN * 1000
            strUNIT = " ns"
        ElseIf dblIN >= 1000 Then
            dblVAL = dblIN / 1000
            strUNIT = " ms"
        Else
            dblVAL = dblIN
            strUNIT = " us"
        End If

        Return dblVAL.ToString("F3") & strUNIT
    End Function

    Public Function ADD_UNIT_HZ(dblIN As Double) As String
        Dim strUNIT As String
        Dim dblVAL As Double

        ' Values below 1 MHz are shown in kHz, so 0.01 becomes "10.000 kHz".
        If dblIN < 1 Then
            dblVAL = dblIN * 1000
            strUNIT = " kHz"
        Else
            dblVAL = dblIN
            strUNIT = " MHz"
        End If

        Return dblVAL.ToString("F3") & strUNIT
    End Function
End Module
