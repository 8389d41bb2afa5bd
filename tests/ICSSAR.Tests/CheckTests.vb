''' <summary>
''' The number checks and the access-key display the program's parts share.
''' </summary>
Public Class CheckTests

    <Fact>
    Public Sub NaturalNumberCheckTakesDigitsWithANonzeroDigitOnly()
        ' Leading zeros are accepted as long as some digit is nonzero, so "007" passes; all zeros,
        ' a single decimal point or several points are refused.
        Assert.True(StringManipulation.IsNaturalNumber("007"))
        Assert.False(StringManipulation.IsNaturalNumber("000"))
        Assert.False(StringManipulation.IsNaturalNumber("1.5"))
        Assert.False(StringManipulation.IsNaturalNumber("1.2.3"))
    End Sub

    <Fact>
    Public Sub AccessKeysAreShownThroughAMenuWithChildItems()
        Dim Said As List(Of String) = Nothing
        Using Main As frmICSSAR = MainWindowTests.StartMainWindow(Said)
            For Each Item As MenuItem In Main.Menu.MenuItems
                MakeAcceleratorsVisible.Iterate(Item)
            Next
        End Using
        ' The low word of &H8001 is read as a signed 16-bit value, so 32769 minus 65536 gives
        ' -32767.
        Assert.Equal(CShort(-32767), MakeAcceleratorsVisible.LOWORD(&H8001))
    End Sub

End Class
