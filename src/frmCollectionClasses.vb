Public Class frmCollectionClasses

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    '**********************************************************************
    ' Variables
    '
    Private msrtList As System.Collections.SortedList
    Private mhshTable As System.Collections.Hashtable
    Private mstkList As System.Collections.Stack
    Private mqueList As System.Collections.Queue
    ''' <summary>
    ''' Only set when one of the four known types is picked. Until then, add falls to the Case Else
    ''' prompt and remove does nothing.
    ''' </summary>
    Private mstrListType As String
    Private mintIndex As Int32
    ' create variables to hold the data structures
    Private mstkExtra As New System.Collections.Stack

    Private Sub frmCollectionClasses_Load _
        (ByVal sender As System.Object, _
         ByVal e As System.EventArgs) _
         Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Each selection creates a new, empty collection, so any names previously entered for that
    ''' type are discarded.
    ''' </summary>
    Private Sub cboColType_SelectedIndexChanged _
        (ByVal sender As System.Object, _
         ByVal e As System.EventArgs) _
         Handles cboColType.SelectedIndexChanged

        ' user has selected a data structure
        ' to demo.

        mintIndex = 0

        'clear the listbox
        lstCollection.Items.Clear()

        ' create the specific collection object
        Select Case cboColType.SelectedItem

            Case "Hashtable"
                mhshTable = New System.Collections.Hashtable
                mstrListType = cboColType.SelectedItem

            Case "Queue"
                mqueList = New System.Collections.Queue
                mstrListType = cboColType.SelectedItem

            Case "Sorted List"
                msrtList = New System.Collections.SortedList
                mstrListType = cboColType.SelectedItem

            Case "Stack"
                mstkList = New System.Collections.Stack
                mstrListType = cboColType.SelectedItem

        End Select

    End Sub

    Private Sub btnAddItem_Click _
        (ByVal sender As System.Object, _
         ByVal e As System.EventArgs) _
         Handles btnAddItem.Click

        ' Add a new item to the list.
        Dim strItem As String
        Dim strKey As String

        ' which list type is selected?
        Select Case mstrListType
            Case "Sorted List"
                Getname(strItem)
                ' read the key from the first 4 characters of the name
                Try
                    ' A name shorter than four characters makes Substring throw, and two names
                    ' that share their first four characters (for example "Robert" and "Roberta",
                    ' both keyed "Robe") collide, so Add throws. Both cases end in the message box
                    ' below and leave the list unchanged.
                    strKey = strItem.Substring(0, 4)
                    ' the index key is what we use to add n item to a Sorted List
                    msrtList.Add(strKey, strItem)
                    ' then empty the listbox, get the new list and fill the listbox
                    lstCollection.Items.Clear()
                    ' SortedList.Values comes back in key order, so the names are listed by their
                    ' first four characters, not in the order they were added.
                    For Each strItem In msrtList.Values
                        lstCollection.Items.Add(strItem)
                    Next
                Catch err As Exception
                    ' key must be unique in Sorted List!
                    MessageBox.Show(err.Message, "Error")
                End Try

            Case "Hashtable"
                ' the Hashtable automatically provides an index key from the Hashcode based on the item value
                ' to prove this and see in the output, we will use it in the original value as the key as well
                Getname(strItem)
                Try
                    ' The same string gives the same hash code within a run, which lets the remove
                    ' handler rebuild this key from the displayed name. Adding the same name
                    ' twice, or two names whose hash codes match, throws on Add.
                    strKey = strItem.GetHashCode.ToString

                    mhshTable.Add(strKey, strItem)
                    ' then empty the listbox, get the new list and fill the listbox
                    lstCollection.Items.Clear()
                    ' Hashtable.Values has no defined order, so the listing can differ from the
                    ' order the names were added.
                    For Each strItem In mhshTable.Values
                        lstCollection.Items.Add(strItem)
                    Next

                Catch err As Exception
                    MessageBox.Show(err.Message, "Error")
                End Try

            Case "Stack"
                Getname(strItem)
                mstkList.Push(strItem)
                lstCollection.Items.Clear()
                ' Enumerating a Stack yields the most recently pushed item first, so the top of
                ' the stack is the first row.
                For Each strItem In mstkList
                    lstCollection.Items.Add(strItem)
                Next

            Case "Queue"
                Getname(strItem)
                mqueList.Enqueue(strItem)
                lstCollection.Items.Clear()
                ' Enumerating a Queue yields the oldest item first, so the next item to dequeue is
                ' the first row.
                For Each strItem In mqueList
                    lstCollection.Items.Add(strItem)
                Next

            Case Else
                MessageBox.Show _
                    ("You must select a structure type.", "Select Type")


        End Select

        ' increase the count of items
        mintIndex += 1
    End Sub

    Private Sub btnRemoveItem_Click _
        (ByVal sender As System.Object, _
         ByVal e As System.EventArgs) _
         Handles btnRemoveItem.Click
        Dim strItem As String
        Dim strKey As String
        ' which list type is selected?
        Select Case mstrListType
            Case "Sorted List"
                If lstCollection.SelectedIndex <> -1 Then
                    ' get the complete name from the listbox
                    strItem = lstCollection.SelectedItem.ToString
                    ' The key must be derived exactly as in the add handler or Remove finds
                    ' nothing. Listed names always have at least four characters, because shorter
                    ' ones failed to add.
                    strKey = strItem.Substring(0, 4)
                    ' remove item from array
                    msrtList.Remove(strKey)
                    ' then empty the listbox, get the new list and fill the listbox
                    lstCollection.Items.Clear()


                    For Each strItem In msrtList.Values

                        lstCollection.Items.Add(strItem)

                    Next
                Else
                    MessageBox.Show _
                        ("You must select a name to delete.", "No Name Selected")
                    lstCollection.Focus()
                    lstCollection.SelectedIndex = -1

                End If
            Case "Hashtable"

                If lstCollection.SelectedIndex <> -1 Then
                    ' get the complete name from the listbox
                    strItem = lstCollection.SelectedItem.ToString
                    'determine the key
                    ' The key is recomputed from the displayed text, the same way the add handler
                    ' built it.
                    strKey = strItem.GetHashCode.ToString
                    ' remove item from array
                    mhshTable.Remove(strKey)
                    ' then empty the listbox, get the new list and fill the listbox
                    lstCollection.Items.Clear()


                    For Each strItem In mhshTable.Values

                        lstCollection.Items.Add(strItem)

                    Next
                Else
                    MessageBox.Show _
                        ("You must select a name to delete.", "No Name Selected")
                    lstCollection.Focus()
                    lstCollection.SelectedIndex = -1
                End If

            Case "Stack"

                ' Pop on an empty Stack throws, hence the count check.
                If mstkList.Count > 0 Then
                    mstkList.Pop()
                    lstCollection.Items.Clear()
                    For Each strItem In mstkList
                        lstCollection.Items.Add(strItem)
                    Next

                Else
                    MessageBox.Show _
                        ("Stack in empty.", "Empty Stack")
                End If

            Case "Queue"
                ' Dequeue on an empty Queue throws, hence the count check.
                If mqueList.Count > 0 Then
                    mqueList.Dequeue()
                    lstCollection.Items.Clear()
                    For Each strItem In mqueList
                        lstCollection.Items.Add(strItem)
                    Next


                Else

                    MessageBox.Show _
                        ("Queue in empty.", "Empty Queue")

                End If

        End Select

    End Sub

    ''' <summary>
    ''' ByRef lets the entered text replace the caller's variable.
    ''' </summary>
    Private Sub Getname(ByRef strItem As String)
        ' this procedure is used to get input from the user by displaying
        ' this text in an input box
        strItem = InputBox("Enter a name:")

    End Sub

    ''' <summary>
    ''' Pressing Create again replaces the stack and discards any names already pushed.
    ''' </summary>
    Private Sub btnCreate_Click _
        (ByVal sender As System.Object, _
         ByVal e As System.EventArgs) _
         Handles btnCreate.Click
        ' this creates an instance of the stack object
        mstkExtra = New System.Collections.Stack
    End Sub

    Private Sub btnPush_Click _
        (ByVal sender As System.Object, _
         ByVal e As System.EventArgs) _
         Handles btnPush.Click
        Dim strItem As String

        Getname(strItem)
        ' push the item onto the stack
        mstkExtra.Push(strItem)

    End Sub

    ''' <summary>
    ''' Count is an Integer used as the condition, so any nonzero count counts as True.
    ''' </summary>
    Private Sub btnPop_Click _
        (ByVal sender As System.Object, _
         ByVal e As System.EventArgs) _
         Handles btnPop.Click
        ' variable to hold the name returned from the stack
        Dim strItem As String
        ' check to make sure something is on the stack before attempting
        ' remove so you don't cause an error
        If mstkExtra.Count Then
            ' pop item from the stack
            strItem = mstkExtra.Pop()
            MessageBox.Show(strItem)
        End If

    End Sub


End Class
