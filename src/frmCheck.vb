''' <summary>
''' Computes four checksums over a string of hex byte pairs, and converts a number between binary,
''' octal, decimal and hexadecimal. The calculate button reads txtOrg.Text and fills one box each
''' with the CRC-16, additive BCC, XOR BCC and LRC; each of these reads the text two characters at a
''' time as hex bytes. For conversion, key filtering keeps txtInData to uppercase hex digits, and
''' any change to the text or to either base runs Changes. Changes validates with CheckInput, turns
''' the input into an Integer with RealDec or Val, and formats it with DecToBin, Oct or Hex. Combo
''' indexes 0 to 3 mean base 2, 8, 10 and 16 wherever they are read.
''' </summary>
Public Class frmCheck

    '2010-8-19，实现计算
    '1.CRC效验码 
    ' 2.BCC和校验码
    ' 3.BCC异或效验码
    ' 4.LRC效验码
    Private Sub frmCheck_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '最好设置默认值
        cboInGrad.SelectedIndex = 2
        ' Index 2 is decimal for both boxes. Setting SelectedIndex raises SelectedIndexChanged,
        ' which runs txtInData_TextChanged; that handler only clears the output while the input
        ' box is empty.
        cboOutGrad.SelectedIndex = 2
    End Sub

    '计算按钮
    Private Sub btnCal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCal.Click
        ' None of the checksum calls validates txtOrg.Text. With an odd length, the last single
        ' character is read as one hex digit. For "0102" the bytes are 01 and 02, giving AddBCC
        ' "3", XorBCC "3" and LRC "FD".
        txtCRC.Text = Me.CalCRC16Fast(txtOrg.Text)
        txtAddBCC.Text = Me.CalStringAddBCC(txtOrg.Text)
        txtXorBCC.Text = Me.CalStringXorBCC(txtOrg.Text)
        txtLRC.Text = Me.CalLRC(txtOrg.Text)
    End Sub

    '指令转换
    '输入时，仅能输入十六进制字符及退格
    Private Sub txtInData_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtInData.KeyPress
        ' Subtracting 32 turns a to f into A to F, so later checks only compare against uppercase letters.
        If e.KeyChar >= "a" And e.KeyChar <= "f" Then
            e.KeyChar = Chr(Asc(e.KeyChar) - 32)
        End If
        ' Handled = False lets the key reach the box and True swallows it. Digits, A to F and
        ' Backspace pass; every other character, including space and minus, is dropped.
        If Char.IsDigit(e.KeyChar) Or (e.KeyChar >= "A" And e.KeyChar <= "F") Or e.KeyChar = ControlChars.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If

    End Sub

    '自动转换
    Private Sub txtInData_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInData.TextChanged, cboInGrad.SelectedIndexChanged, _
    cboOutGrad.SelectedIndexChanged
        ' This handler also runs on either combo change, so the output follows a change of base
        ' without retyping.
        If txtInData.Text = "" Then
            txtOutData.Text = ""
            Exit Sub
        End If
        txtOutData.Text = Me.Changes(txtInData.Text)
    End Sub

    '**************自定义函数***************
    Public Function CalCRC16Fast(ByVal str As String) As String
        '//初始化CRC值为0XFFFF
        Dim cry_l, cry_r, code_l, code_r As Byte
        '获取组合后字节组数组（高位：代码；低位：数据）
        Dim OrgArrayByte(Len(str)) As Byte
        ' i first holds the string length and is later reused as the bit counter of the CRC loop.
        Dim i, j, k As Integer
        i = Len(str)
        k = 0
        Dim save_l, save_r As Byte

        ' OrgArrayByte has Len(str)+1 slots, which is more than the at most half-length count of
        ' byte pairs written here. k ends as the number of bytes.
        For j = 0 To i - 1 Step 2
            OrgArrayByte(k) = Val("&H" + Mid(str, j + 1, 2))
            k = k + 1
        Next

        ' The 16-bit register is split into two bytes: cry_l is the high byte and cry_r the low
        ' byte. An empty string skips every loop, so the result is "FFFF".
        cry_l = 255
        cry_r = 255
        '//高八位多项式的值0XA001
        '0xA0  1010  1000    0000
        '0x01  0000  0000    0001 

        code_l = 160
        code_r = 1

        For j = 0 To k - 1

            ' Each data byte is XORed into the low byte only, which makes this the reflected,
            ' least significant bit first form of the CRC.
            cry_r = cry_r Xor OrgArrayByte(j)

            For i = 0 To 7
                save_l = cry_l
                save_r = cry_r

                ' Both halves shift right by one. The save copies keep the bits that fall off,
                ' because they decide the carry and the polynomial step.
                cry_r = cry_r \ 2
                cry_l = cry_l \ 2


                ' The bit shifted out of the high byte becomes bit 7 of the low byte, completing a
                ' 16-bit right shift.
                If (save_l And 1) = 1 Then
                    cry_r = cry_r Or 128

                End If

                ' When the bit shifted out was 1, XOR with the polynomial A001H: code_r (01H) goes
                ' into the low byte and code_l (A0H) into the high byte.
                If (save_r And 1) = 1 Then
                    cry_r = cry_r Xor code_r
                    cry_l = cry_l Xor code_l
                End If
            Next

        Next

        ' The low byte comes first, then the high byte, each as two hex digits (a byte below 10H
        ' gets a leading zero).
        CalCRC16Fast = Hex(cry_r).PadLeft(2, "0") + Hex(cry_l).PadLeft(2, "0")

    End Function

    Public Function CalStringAddBCC(ByVal str As String) As String    '字符串的BCC--用于命令字符串，所以得加个字
        Dim j, counter As Integer
        counter = 0
        For j = 1 To Len(str) Step 2
            ' Each pair adds its value of 0 to 255. For "FF01" the sum is 256.
            counter = counter + Val("&H" + Mid(str, j, 2))
        Next
        ' Only the low byte is kept, so 256 becomes 0 and "FF01" gives "0". Hex adds no leading
        ' zero, so results below 10H are one character.
        If counter > 255 Then
            counter = counter Mod 256
        End If
        CalStringAddBCC = Hex(counter)
    End Function

    Public Function CalStringXorBCC(ByVal str As String) As String
        Dim j, counter As Integer
        For j = 1 To Len(str) Step 2
            ' counter starts at 0 by default. For "0FF0", 0F XOR F0 gives FF.
            counter = counter Xor Val("&H" + Mid(str, j, 2))
        Next
        If counter > 255 Then
            counter = counter Mod 256
        End If
        CalStringXorBCC = Hex(counter)
    End Function

    Public Function CalArrayAddBCC(ByVal orgData() As Integer, ByVal no As Integer) As String   ''字数组的BCC和
        Dim i, counter As Integer
        ' Every item from orgData(0) is part of the sum.
        For i = 0 To no - 1
            ' no must not exceed the array length, or indexing throws. When no is 0 or less, the
            ' loop is skipped and the result is "0".
            counter += orgData(i)
        Next

        '最大和255
        If counter > 255 Then
            counter = counter Mod 256
        End If

        CalArrayAddBCC = Hex(counter)
    End Function

    Public Function CalLRC(ByVal str As String) As String
        Dim i As Int16
        Dim sLength As Int16, result As Integer
        Dim s As String

        ' sLength and i are Int16, so a string longer than 32767 characters overflows here.
        sLength = Len(str)
        result = 0
        For i = 1 To sLength Step 2
            result += Val("&H" + Mid(str, i, 2))
        Next

        '按照协议，求补码，完成LRC
        If result > 255 Then
            result = result Mod 256
        End If

        ' 256 minus the byte sum is its two's complement, so the sum plus the LRC is 0 modulo 256.
        ' For "0102", the sum 3 gives FD.
        s = Hex(255 - result + 1)

        ' A sum of 0 gives Hex(256) = "100", and taking the last two characters turns it into
        ' "00".
        If Len(s) > 2 Then
            s = Mid(s, Len(s) - 1, 2)
        End If

        CalLRC = s
    End Function

    '****************************数制转换       *******************************
    '主函数
    Public Function Changes(ByVal tmpdata As String) As String
        Dim nIn, nOut As Integer '记录下拉框的变化
        Dim tmpresultCHA As String
        Dim tmpresultDEC As Integer

        Try
            '首先检查数据的合法性
            '根据下拉框选择合法性
            If CheckInput(tmpdata) = -1 Then
                Return "???"
            End If

            '开始进行判断
            nIn = cboInGrad.SelectedIndex
            nOut = cboOutGrad.SelectedIndex
            tmpresultCHA = ""
            Select Case nIn
                Case 0 '二进制
                    tmpresultDEC = RealDec(tmpdata, 2)
                    If tmpresultDEC = -1 Then Return "???"
                    Select Case nOut
                        Case 0
                            tmpresultCHA = tmpdata
                        Case 1
                            tmpresultCHA = Oct(tmpresultDEC)
                        Case 2
                            ' Assigning the Integer to a String writes its decimal digits. For
                            ' example, binary "1010" gives "10" here and "A" in case 3.
                            tmpresultCHA = tmpresultDEC
                        Case 3
                            tmpresultCHA = Hex(tmpresultDEC)
                    End Select
                Case 1 '八进制
                    tmpresultDEC = RealDec(tmpdata, 8)
                    Select Case nOut
                        Case 0
                            tmpresultCHA = DecToBin(tmpresultDEC)
                        Case 1
                            tmpresultCHA = tmpdata
                        Case 2
                            tmpresultCHA = tmpresultDEC
                        Case 3
                            tmpresultCHA = Hex(tmpresultDEC)
                    End Select
                Case 2 '十进制
                    ' Val returns a Double, and assigning it to the Integer rounds it.
                    tmpresultDEC = Val(tmpdata)
                    Select Case nOut
                        Case 0
                            tmpresultCHA = DecToBin(tmpresultDEC)
                        Case 1
                            tmpresultCHA = Oct(tmpresultDEC)
                        Case 2
                            ' A conversion to the same base returns the input unchanged, leading
                            ' zeros included.
                            tmpresultCHA = tmpdata
                        Case 3
                            tmpresultCHA = Hex(tmpresultDEC)
                    End Select
                Case 3 '16进制
                    tmpresultDEC = RealDec(tmpdata, 16)
                    Select Case nOut
                        Case 0
                            tmpresultCHA = DecToBin(tmpresultDEC)
                        Case 1
                            tmpresultCHA = Oct(tmpresultDEC)
                        Case 2
                            tmpresultCHA = tmpresultDEC
                        Case 3
                            tmpresultCHA = tmpdata
                    End Select
            End Select

            Return tmpresultCHA
        Catch ex As Exception
            Return "???"
        End Try
    End Function

    '主函数
    '检查资料的合法性
    Public Function CheckInput(ByVal tmpstringC As String) As Integer
        Dim i As Integer
        Dim tmpChar As Char

        Try
            '首先判断输入的长度，大于6直接返回
            Dim tmplen As Integer = Len(Trim(tmpstringC))
            ' Six characters keep any accepted input within Integer: hex FFFFFF is 16,777,215.
            If tmplen > 6 Then
                Return -1
            End If

            For i = 1 To tmplen
                tmpChar = Mid(tmpstringC, i, 1)
                '接下来检查数据的合法性
                Select Case cboInGrad.SelectedIndex
                    Case 0 '二进制
                        ' Val reads a letter as 0, so A to F would pass the digit test; the
                        ' explicit letter check rejects them. Hex input, index 3, has no case and
                        ' accepts every character.
                        If Val(tmpChar) > 1 Or (tmpChar >= "A" And tmpChar <= "F") Then
                            Return -1
                        End If
                    Case 1 '八进制
                        If Val(tmpChar) > 7 Or (tmpChar >= "A" And tmpChar <= "F") Then
                            Return -1
                        End If
                    Case 2 '十进制
                        If (tmpChar >= "A" And tmpChar <= "F") Then
                            Return -1
                        End If
                End Select
            Next

        Catch ex As Exception
            Return -1
        End Try
    End Function

    '主函数
    Public Function RealDec(ByVal tmpstringD As String, ByVal r As Integer) As Integer
        '输入是r进制，将其转换为十进制
        '将X进制，转换为十进制
        Dim tmplen, i As Integer
        Dim tmpchar As Char
        Dim tmpresultD As Integer

        Try
            tmplen = Len(Trim(tmpstringD))
            tmpresultD = 0
            Dim j As Integer
            For i = 0 To tmplen - 1
                tmpchar = Mid(tmpstringD, i + 1, 1)
                If tmpchar >= "A" And tmpchar <= "F" Then '简单处理
                    Select Case tmpchar
                        Case "A"
                            j = 10
                        Case "B"
                            j = 11
                        Case "C"
                            j = 12
                        Case "D"
                            j = 13
                        Case "E"
                            j = 14
                        Case "F"
                            j = 15
                    End Select
                Else
                    j = Val(tmpchar)
                End If
                ' Each digit is weighted by r raised to its distance from the right end. Hex "1F"
                ' gives 1·16 + 15 = 31. Digits are not checked against r here; that rests on
                ' CheckInput.
                tmpresultD += j * r ^ (tmplen - i - 1)
            Next

            Return tmpresultD
        Catch ex As Exception
            ' After the message, the function ends without a Return, so the caller gets 0.
            MessageBox.Show("X进制转换为10进制出错！")
        End Try
    End Function

    '十进制转换为二进制的函数
    Public Function DecToBin(ByVal tmpresultDB As Integer) As String
        Dim tmpresultChar As String
        Try
            Dim i As Integer = tmpresultDB
            tmpresultChar = ""
            ' The loop runs at least once, so a value of 0 gives "0".
            Do
                ' Each remainder is put in front, so the bits come out most significant first. For
                ' example, 6 gives 0, then 1, then 1, which reads as "110".
                tmpresultChar = i Mod 2 & tmpresultChar
                i = i \ 2
            Loop While i > 0

            Return tmpresultChar
        Catch ex As Exception
            MessageBox.Show("十进制转换为二进制出错！")
            Return False
        End Try
    End Function

End Class
