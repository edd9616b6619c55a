Public Class CollectionClassesTests

    Private Shared Function Open(ByVal strType As String) As frmCollectionClasses
        Dim frm As New frmCollectionClasses
        frm.Show()
        If strType IsNot Nothing Then
            DirectCast(frm.Controls("cboColType"), ComboBox).SelectedItem = strType
        End If
        Return frm
    End Function

    <Fact>
    Public Sub ChoosingATypeAgainStartsAnEmptyCollection()
        Using frm = Open("Stack")
            Click(frm, "btnAddItem", "Ann")
            DirectCast(frm.Controls("cboColType"), ComboBox).SelectedItem = "Queue"
            DirectCast(frm.Controls("cboColType"), ComboBox).SelectedItem = "Stack"
            Assert.Empty(Listed(frm))
            Assert.Equal({"Stack in empty."}, Click(frm, "btnRemoveItem"))
        End Using
    End Sub

    <Fact>
    Public Sub AddWithNoTypeAsksForOne()
        Using frm = Open(Nothing)
            Assert.Equal({"You must select a structure type."}, Click(frm, "btnAddItem"))
            Assert.Empty(Listed(frm))
        End Using
    End Sub

    <Fact>
    Public Sub SortedListKeysOnTheFirstFourCharacters()
        Using frm = Open("Sorted List")
            Click(frm, "btnAddItem", "Robert")
            Click(frm, "btnAddItem", "Alice")
            Assert.Equal({"Alice", "Robert"}, Listed(frm))
            Assert.Single(Click(frm, "btnAddItem", "Al"))
            Assert.Single(Click(frm, "btnAddItem", "Roberta"))
            Assert.Equal({"Alice", "Robert"}, Listed(frm))
            Assert.Equal({"You must select a name to delete."}, Click(frm, "btnRemoveItem"))
            DirectCast(frm.Controls("lstCollection"), ListBox).SelectedIndex = 1
            Click(frm, "btnRemoveItem")
            Assert.Equal({"Alice"}, Listed(frm))
        End Using
    End Sub

    <Fact>
    Public Sub HashtableKeysOnTheHashCode()
        Using frm = Open("Hashtable")
            Click(frm, "btnAddItem", "Ann")
            Click(frm, "btnAddItem", "Bob")
            Assert.Equal({"Ann", "Bob"}, Listed(frm).OrderBy(Function(s) s))
            Assert.Single(Click(frm, "btnAddItem", "Ann"))
            Assert.Equal(2, Listed(frm).Length)
            DirectCast(frm.Controls("lstCollection"), ListBox).SelectedItem = "Ann"
            Click(frm, "btnRemoveItem")
            Assert.Equal({"Bob"}, Listed(frm))
        End Using
    End Sub

    <Fact>
    Public Sub StackListsAndRemovesTheLastAddedFirst()
        Using frm = Open("Stack")
            Click(frm, "btnAddItem", "Ann")
            Click(frm, "btnAddItem", "Bob")
            Assert.Equal({"Bob", "Ann"}, Listed(frm))
            Click(frm, "btnRemoveItem")
            Assert.Equal({"Ann"}, Listed(frm))
            Click(frm, "btnRemoveItem")
            Assert.Equal({"Stack in empty."}, Click(frm, "btnRemoveItem"))
        End Using
    End Sub

    <Fact>
    Public Sub QueueListsAndRemovesTheFirstAddedFirst()
        Using frm = Open("Queue")
            Click(frm, "btnAddItem", "Ann")
            Click(frm, "btnAddItem", "Bob")
            Assert.Equal({"Ann", "Bob"}, Listed(frm))
            Click(frm, "btnRemoveItem")
            Assert.Equal({"Bob"}, Listed(frm))
            Click(frm, "btnRemoveItem")
            Assert.Equal({"Queue in empty."}, Click(frm, "btnRemoveItem"))
        End Using
    End Sub

    <Fact>
    Public Sub ExtraStackPopsTheLastPushedFirst()
        Using frm = Open(Nothing)
            Click(frm, "btnCreate")
            Click(frm, "btnPush", "Ann")
            Click(frm, "btnPush", "Bob")
            Assert.Equal({"Bob"}, Click(frm, "btnPop"))
            Assert.Equal({"Ann"}, Click(frm, "btnPop"))
            Assert.Empty(Click(frm, "btnPop"))
        End Using
    End Sub

End Class
