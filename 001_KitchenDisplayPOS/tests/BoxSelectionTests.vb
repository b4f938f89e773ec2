''' <summary>
''' Checks the three ways of picking a box on the kitchen display: clicking its text, its numbered
''' button, or a keypad key. After each pick, getSelectedBox must report that box, and exactly one
''' pct_ selection mark must be shown. The collection fixture supplies the shared database, whose
''' address Installed writes into the registry before the form opens. Finally runs CloseDisplay even
''' after a failed assertion, so the polling thread still ends.
''' </summary>
<Collection("Kitchen display")>
Public Class BoxSelectionTests

    Private ReadOnly database As StandInDatabase

    Public Sub New(database As StandInDatabase)
        Me.database = database
    End Sub

    <Fact>
    Public Sub ABoxIsSelectedByItsTextItsNumberButtonOrKeypadOneToFour()
        Installed("0", "300", database.ServerIP)
        Dim kitchenDisplay = OpenDisplay()
        Try
            Click(Find(kitchenDisplay, "lbl_3"))
            Assert.Equal(3, kitchenDisplay.getSelectedBox())
            Assert.Same(Find(kitchenDisplay, "pct_3"), SelectionMarks(kitchenDisplay).Single())

            Find(kitchenDisplay, "btnBox_6").PerformClick()
            Assert.Equal(6, kitchenDisplay.getSelectedBox())
            Assert.Same(Find(kitchenDisplay, "pct_6"), SelectionMarks(kitchenDisplay).Single())

            PressKey(kitchenDisplay, Keys.NumPad2)
            Assert.Equal(2, kitchenDisplay.getSelectedBox())
            ' NumPad5 is outside the keypad range one to four, so box 2 stays selected and its
            ' mark stays the only one.
            PressKey(kitchenDisplay, Keys.NumPad5)
            Assert.Equal(2, kitchenDisplay.getSelectedBox())
            Assert.Same(Find(kitchenDisplay, "pct_2"), SelectionMarks(kitchenDisplay).Single())
        Finally
            CloseDisplay(kitchenDisplay)
        End Try
    End Sub

    Private Shared Function SelectionMarks(kitchenDisplay As frmMain) As IEnumerable(Of PictureBox)
        ' A box counts as marked when its pct_ picture box holds an image; Single in the callers
        ' fails on none or on two.
        Return Enumerable.Range(1, 6).Select(Function(box) CType(Find(kitchenDisplay, "pct_" & box), PictureBox)).Where(Function(mark) mark.Image IsNot Nothing)
    End Function

End Class
