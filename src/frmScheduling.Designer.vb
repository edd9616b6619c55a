Partial Public Class frmScheduling
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents btnAddJob As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents txtProcessingTime As System.Windows.Forms.TextBox
    Friend WithEvents btnDispatch As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnAddJob = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblTime = New System.Windows.Forms.Label
        Me.txtProcessingTime = New System.Windows.Forms.TextBox
        Me.btnDispatch = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnAddJob
        '
        Me.btnAddJob.Location = New System.Drawing.Point(16, 88)
        Me.btnAddJob.Name = "btnAddJob"
        Me.btnAddJob.TabIndex = 2
        Me.btnAddJob.Text = "&Add Job"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Processing time:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Job time:"
        '
        'lblTime
        '
        Me.lblTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTime.Location = New System.Drawing.Point(128, 48)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(72, 16)
        Me.lblTime.TabIndex = 5
        '
        'txtProcessingTime
        '
        Me.txtProcessingTime.Location = New System.Drawing.Point(128, 16)
        Me.txtProcessingTime.Name = "txtProcessingTime"
        Me.txtProcessingTime.Size = New System.Drawing.Size(72, 20)
        Me.txtProcessingTime.TabIndex = 1
        Me.txtProcessingTime.Text = ""
        '
        'btnDispatch
        '
        Me.btnDispatch.Location = New System.Drawing.Point(104, 88)
        Me.btnDispatch.Name = "btnDispatch"
        Me.btnDispatch.TabIndex = 3
        Me.btnDispatch.Text = "&Dispatch"
        '
        'frmScheduling
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(216, 126)
        Me.Controls.Add(Me.btnDispatch)
        Me.Controls.Add(Me.txtProcessingTime)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnAddJob)
        Me.Name = "frmScheduling"
        Me.Text = "Scheduling"
        Me.ResumeLayout(False)

    End Sub

End Class
