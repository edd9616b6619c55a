''' <summary>
''' Adds jobs with times 5, 2, 9 and 6 through txtProcessingTime and checks that each dispatch
''' reports the shortest waiting time: 2, then 5, 6 and 9. After a dispatch, btnAddJob is disabled
''' until a new time is typed. lblTime keeps the last dispatched time even when dispatching from an
''' empty set shows no message.
''' </summary>
Public Class SchedulingTests

    <Fact>
    Public Sub DispatchesTheShortestJobFirst()
        Using frm As New frmScheduling
            frm.Show()
            Dim txtTime = frm.Controls("txtProcessingTime")
            For Each strTime In {"5", "2", "9", "6"}
                txtTime.Text = strTime
                Click(frm, "btnAddJob")
            Next
            Assert.Equal({"You must enter a numeric processing time."}, Click(frm, "btnAddJob"))
            Assert.Equal({"2"}, Click(frm, "btnDispatch"))
            Assert.Equal("2", frm.Controls("lblTime").Text)
            Assert.False(frm.Controls("btnAddJob").Enabled)
            Assert.Equal({"5"}, Click(frm, "btnDispatch"))
            Assert.Equal({"6"}, Click(frm, "btnDispatch"))
            Assert.Equal({"9"}, Click(frm, "btnDispatch"))
            Assert.Empty(Click(frm, "btnDispatch"))
            Assert.Equal("9", frm.Controls("lblTime").Text)
            txtTime.Text = "1"
            Assert.True(frm.Controls("btnAddJob").Enabled)
        End Using
    End Sub

End Class
