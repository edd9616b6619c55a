''' <summary>
''' Drives frmCollectionClasses through its combo box, buttons and list box, and checks both the
''' names it lists and the messages its dialogs show. Open picks a structure type, Click answers
''' each InputBox with the given names, and Listed reads the list box top row first. The form is
''' shown before any control is used, and each form is disposed by Using at the end of its test.
''' </summary>
Public Class CollectionClassesTests

    ''' <summary>
    ''' Passing Nothing leaves cboColType with no selection, which is the state
    ''' AddWithNoTypeAsksForOne needs.
    ''' </summary>
    Private Shared Function Open(ByVal strType As String) As frmCollectionClasses
        Dim frm As New frmCollectionClasses
        frm.Show()
        If strType IsNot Nothing Then
            ' Setting SelectedItem makes the same choice a user would make from the combo box.
            DirectCast(frm.Controls("cboColType"), ComboBox).SelectedItem = strType
        End If
        Return frm
    End Function

    <Fact>
    Public Sub ChoosingATypeAgainStartsAnEmptyCollection()
        Using frm = Open("Stack")
            Click(frm, "btnAddItem", "Ann")
            ' Switching to Queue and back to Stack must drop "Ann", so a new type choice starts an
            ' empty collection rather than reusing the old one.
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
            ' "Al" and "Roberta" each bring up exactly one message, and the list below shows that
            ' neither was added.
            Assert.Single(Click(frm, "btnAddItem", "Al"))
            Assert.Single(Click(frm, "btnAddItem", "Roberta"))
            Assert.Equal({"Alice", "Robert"}, Listed(frm))
            Assert.Equal({"You must select a name to delete."}, Click(frm, "btnRemoveItem"))
            ' The list is sorted, so index 1 is "Robert", and only "Alice" should remain.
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
            ' Hashtable order is not fixed, so the names are sorted before they are compared.
            Assert.Equal({"Ann", "Bob"}, Listed(frm).OrderBy(Function(s) s))
            Assert.Single(Click(frm, "btnAddItem", "Ann"))
            Assert.Equal(2, Listed(frm).Length)
            DirectCast(frm.Controls("lstCollection"), ListBox).SelectedItem = "Ann"
            Click(frm, "btnRemoveItem")
            Assert.Equal({"Bob"}, Listed(frm))
        End Using
    End Sub

    ''' <summary>
    ''' The listed order matches the removal order: for Stack "Bob" is first, for Queue "Ann" is
    ''' first.
    ''' </summary>
    <Theory>
    <InlineData("Stack", "Bob", "Ann", "Stack in empty.")>
    <InlineData("Queue", "Ann", "Bob", "Queue in empty.")>
    Public Sub StackAndQueueListInTheOrderTheyRemove(ByVal strType As String, ByVal strNext As String, ByVal strLast As String, ByVal strEmpty As String)
        Using frm = Open(strType)
            Click(frm, "btnAddItem", "Ann")
            Click(frm, "btnAddItem", "Bob")
            Assert.Equal({strNext, strLast}, Listed(frm))
            ' Each remove takes the top listed name, leaving strLast.
            Click(frm, "btnRemoveItem")
            Assert.Equal({strLast}, Listed(frm))
            Click(frm, "btnRemoveItem")
            Assert.Equal({strEmpty}, Click(frm, "btnRemoveItem"))
        End Using
    End Sub

    <Fact>
    Public Sub ExtraStackPopsTheLastPushedFirst()
        Using frm = Open(Nothing)
            ' Popping before anything is created shows no message.
            Assert.Empty(Click(frm, "btnPop"))
            Click(frm, "btnPush", "Zed")
            ' "Zed" was pushed before btnCreate, so it must not come back from the pops below.
            Click(frm, "btnCreate")
            Click(frm, "btnPush", "Ann")
            Click(frm, "btnPush", "Bob")
            Assert.Equal({"Bob"}, Click(frm, "btnPop"))
            Assert.Equal({"Ann"}, Click(frm, "btnPop"))
            ' Once "Ann" and "Bob" are popped, a further pop shows nothing.
            Assert.Empty(Click(frm, "btnPop"))
        End Using
    End Sub

End Class
