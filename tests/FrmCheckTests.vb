''' <summary>
''' Drives frmCheck as the program does: the form is made and shown, and its controls are found by name.
''' </summary>
Public Class FrmCheckTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets a fresh form and Dispose
    ''' closes it afterwards.
    ''' </summary>
    Private ReadOnly form As New SimpleCal.frmCheck()

    Public Sub New()
        ' Show raises the form's Load event, as it does when the program runs.
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    Private Function Find(ByVal name As String) As Control
        ' Searching nested containers finds controls inside group boxes too, and an unknown name
        ' throws instead of returning Nothing.
        Return form.Controls.Find(name, True)(0)
    End Function

    Private Sub Calculate(ByVal command As String)
        Find("txtOrg").Text = command
        CType(Find("btnCal"), Button).PerformClick()
    End Sub

    ''' <summary>
    ''' The combo indexes used here are 0 for binary, 2 for decimal and 3 for hexadecimal. The
    ''' result is read right after the text is set, so the form must convert on the text change
    ''' itself.
    ''' </summary>
    Private Function Convert(ByVal data As String, ByVal inGrad As Integer, ByVal outGrad As Integer) As String
        CType(Find("cboInGrad"), ComboBox).SelectedIndex = inGrad
        CType(Find("cboOutGrad"), ComboBox).SelectedIndex = outGrad
        Find("txtInData").Text = data
        Return Find("txtOutData").Text
    End Function

    <Fact>
    Public Sub CalculatesCheckCodes()
        Calculate("010601001770")
        Assert.Equal("8622", Find("txtCRC").Text)
        ' The hex string is the bytes 1, 6, 1, 0, 23 and 112, which sum to 143, or 8F. Their XOR
        ' is 61, and the LRC is 256 minus 143, or 71.
        Assert.Equal("8F", Find("txtAddBCC").Text)
        Assert.Equal("61", Find("txtXorBCC").Text)
        Assert.Equal("71", Find("txtLRC").Text)
        Calculate("010300000001")
        Assert.Equal("840A", Find("txtCRC").Text)
    End Sub

    <Fact>
    Public Sub LrcOfZeroSumIs00()
        Calculate("0000")
        ' A zero sum must give 00, not 100.
        Assert.Equal("00", Find("txtLRC").Text)
    End Sub

    <Fact>
    Public Sub SumsEveryItemOfAnArray()
        Assert.Equal("8F", form.CalArrayAddBCC(New Integer() {1, 6, 1, 0, 23, 112}, 6))
        ' 200, 100 and 50 sum to 350, and 350 minus 256 is 94, or 5E.
        Assert.Equal("5E", form.CalArrayAddBCC(New Integer() {200, 100, 50}, 3))
    End Sub

    <Fact>
    Public Sub ConvertsBetweenBases()
        Assert.Equal("十进制", Find("cboInGrad").Text)
        Assert.Equal("十进制", Find("cboOutGrad").Text)
        Assert.Equal("FF", Convert("255", 2, 3))
        ' Changing only the output base must convert the same input again.
        CType(Find("cboOutGrad"), ComboBox).SelectedIndex = 0
        Assert.Equal("11111111", Find("txtOutData").Text)
        Assert.Equal("0", Convert("0", 2, 0))
        ' The digit 2 is not a binary digit.
        Assert.Equal("???", Convert("102", 0, 2))
    End Sub

    <Fact>
    Public Sub RefusesLongInputAndClearsOnEmpty()
        Assert.Equal("???", Convert("1234567", 2, 3))
        Assert.Equal("", Convert("", 2, 3))
    End Sub

    <Fact>
    Public Sub KeyRuleOfInData()
        ' OnKeyPress is protected, so reflection calls it to raise KeyPress through the form's
        ' handler.
        Dim onKeyPress = GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Dim press = Function(key As Char)
                        Dim e As New KeyPressEventArgs(key)
                        onKeyPress.Invoke(Find("txtInData"), New Object() {e})
                        Return e
                    End Function
        Dim lower = press("a"c)
        Assert.Equal("A"c, lower.KeyChar)
        Assert.False(lower.Handled)
        Assert.True(press("g"c).Handled)
        Assert.True(press("-"c).Handled)
        ' ChrW(8) is backspace, which must stay allowed.
        Assert.False(press(ChrW(8)).Handled)
    End Sub
End Class
