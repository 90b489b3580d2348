Imports Xunit

Public Class ControlArrayTests

    <Fact>
    Public Sub TheArrayIsTypedAndIndexedByNumberWithGapsEmpty()
        Dim panel As New Panel()
        ' Check3 is added before Check1, so the test shows that the array index comes from the
        ' number at the end of each name, not from the order the controls were added.
        panel.Controls.Add(New CheckBox With {.Name = "Check3"})
        panel.Controls.Add(New CheckBox With {.Name = "Check1"})

        Dim found As Array = DIO.ControlArrayUtils.getControlArray(panel, "Check")

        Assert.IsType(Of CheckBox())(found)
        ' The length is the highest number plus one: Check3 gives four slots (0 to 3), and slots 0
        ' and 2 stay Nothing.
        Assert.Equal(4, found.Length)
        Assert.Null(found(0))
        Assert.Same(panel.Controls("Check1"), found(1))
        Assert.Null(found(2))
        Assert.Same(panel.Controls("Check3"), found(3))
    End Sub

    <Fact>
    Public Sub NoMatchingControlGivesAnEmptyArray()
        Dim panel As New Panel()
        panel.Controls.Add(New CheckBox With {.Name = "Other1"})

        ' "Other1" lacks the "Check" prefix and is not matched, so the result is an empty array
        ' rather than Nothing.
        Assert.Empty(DIO.ControlArrayUtils.getControlArray(panel, "Check"))
    End Sub

End Class
