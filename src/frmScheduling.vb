Partial Public Class frmScheduling

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' mstkJobs keeps the shortest job on top; mstkTemp is empty between clicks.
    ''' </summary>
    Dim mstkJobs As New Stack
    Dim mstkTemp As New Stack

    Private Sub frmScheduling_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnAddJob_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddJob.Click
        Dim lblnFound As Boolean
        Dim ldecProcessTime As Decimal
        Dim ldecJob As Decimal

        lblnFound = False
        ' Empty or non-numeric text is refused, and no job is added.
        If Not Decimal.TryParse(txtProcessingTime.Text, ldecProcessTime) Then
            MessageBox.Show("You must enter a numeric processing time.", "Invalid Processing Time")
            Exit Sub
        End If

        If mstkJobs.Count = 0 Then
            'if first job is being added, push it onto the job stack
            mstkJobs.Push(ldecProcessTime)
        Else
            'if it is not the first job, examine the job stack to find the correct position for the new job
            'Note: mstkTemp is used as a temporary stack for the jobs with shorter processing times

            Do Until (mstkJobs.Count = 0 Or lblnFound = True)

                ldecJob = mstkJobs.Pop
                ' Shorter jobs move to mstkTemp; a new job equal to an existing one goes above it.
                ' With 2, 5, 9 from the top, adding 6 moves 2 and 5 aside, then rebuilds 2, 5, 6,
                ' 9.
                If ldecProcessTime <= ldecJob Then
                    'If the current job has shortest processing time and should go on the top of the stack

                    'push current job back on the stack
                    mstkJobs.Push(ldecJob)

                    'push new job on the stack
                    mstkJobs.Push(ldecProcessTime)

                    lblnFound = True
                Else
                    'push current job on the temporary stack
                    mstkTemp.Push(ldecJob)
                End If
            Loop

            ' No longer job was found, so the new job goes at the bottom.
            If lblnFound = False Then
                mstkJobs.Push(ldecProcessTime)
            End If

            'put jobs back on the main stack 
            Do Until mstkTemp.Count = 0
                'pop job off temporary stack
                ldecJob = mstkTemp.Pop

                'push job onto job stack
                mstkJobs.Push(ldecJob)
            Loop

        End If

        'reset processing time textbox
        txtProcessingTime.Clear()
        txtProcessingTime.Focus()

    End Sub

    Private Sub btnDispatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDispatch.Click

        ' Peek and Pop throw on an empty stack.
        If mstkJobs.Count <> 0 Then
            MessageBox.Show(mstkJobs.Peek)
            lblTime.Text = mstkJobs.Pop
        End If

        ' Adding stays disabled until the processing time text changes.
        btnAddJob.Enabled = False

    End Sub

    Private Sub txtProcessingTime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtProcessingTime.TextChanged
        btnAddJob.Enabled = True
    End Sub
End Class
