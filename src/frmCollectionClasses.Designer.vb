Partial Class frmCollectionClasses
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

    Friend WithEvents lblCollectionType As System.Windows.Forms.Label
    Friend WithEvents lstCollection As System.Windows.Forms.ListBox
    Friend WithEvents btnAddItem As System.Windows.Forms.Button
    Friend WithEvents btnRemoveItem As System.Windows.Forms.Button
    Friend WithEvents cboColType As System.Windows.Forms.ComboBox
    Friend WithEvents btnCreate As System.Windows.Forms.Button
    Friend WithEvents btnPush As System.Windows.Forms.Button
    Friend WithEvents btnPop As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.cboColType = New System.Windows.Forms.ComboBox()
        Me.lblCollectionType = New System.Windows.Forms.Label()
        Me.lstCollection = New System.Windows.Forms.ListBox()
        Me.btnAddItem = New System.Windows.Forms.Button()
        Me.btnRemoveItem = New System.Windows.Forms.Button()
        Me.btnCreate = New System.Windows.Forms.Button()
        Me.btnPush = New System.Windows.Forms.Button()
        Me.btnPop = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cboColType
        '
        Me.cboColType.Items.AddRange(New Object() {"Hashtable", "Queue", "Sorted List", "Stack"})
        Me.cboColType.Location = New System.Drawing.Point(120, 24)
        Me.cboColType.Name = "cboColType"
        Me.cboColType.Size = New System.Drawing.Size(121, 21)
        Me.cboColType.TabIndex = 0
        '
        'lblCollectionType
        '
        Me.lblCollectionType.Location = New System.Drawing.Point(24, 24)
        Me.lblCollectionType.Name = "lblCollectionType"
        Me.lblCollectionType.Size = New System.Drawing.Size(88, 24)
        Me.lblCollectionType.TabIndex = 1
        Me.lblCollectionType.Text = "Collection t&ype:"
        Me.lblCollectionType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lstCollection
        '
        Me.lstCollection.Location = New System.Drawing.Point(120, 56)
        Me.lstCollection.Name = "lstCollection"
        Me.lstCollection.Size = New System.Drawing.Size(120, 95)
        Me.lstCollection.TabIndex = 2
        '
        'btnAddItem
        '
        Me.btnAddItem.Location = New System.Drawing.Point(24, 56)
        Me.btnAddItem.Name = "btnAddItem"
        Me.btnAddItem.Size = New System.Drawing.Size(80, 23)
        Me.btnAddItem.TabIndex = 3
        Me.btnAddItem.Text = "&Add Item"
        '
        'btnRemoveItem
        '
        Me.btnRemoveItem.Location = New System.Drawing.Point(24, 88)
        Me.btnRemoveItem.Name = "btnRemoveItem"
        Me.btnRemoveItem.Size = New System.Drawing.Size(80, 23)
        Me.btnRemoveItem.TabIndex = 4
        Me.btnRemoveItem.Text = "&Remove Item"
        '
        'btnCreate
        '
        Me.btnCreate.Location = New System.Drawing.Point(16, 200)
        Me.btnCreate.Name = "btnCreate"
        Me.btnCreate.Size = New System.Drawing.Size(80, 23)
        Me.btnCreate.TabIndex = 5
        Me.btnCreate.Text = "&Create Stack"
        '
        'btnPush
        '
        Me.btnPush.Location = New System.Drawing.Point(112, 200)
        Me.btnPush.Name = "btnPush"
        Me.btnPush.Size = New System.Drawing.Size(80, 23)
        Me.btnPush.TabIndex = 6
        Me.btnPush.Text = "&Push"
        '
        'btnPop
        '
        Me.btnPop.Location = New System.Drawing.Point(208, 200)
        Me.btnPop.Name = "btnPop"
        Me.btnPop.Size = New System.Drawing.Size(80, 23)
        Me.btnPop.TabIndex = 7
        Me.btnPop.Text = "P&op"
        '
        'frmCollectionClasses
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(296, 266)
        Me.Controls.Add(Me.btnPop)
        Me.Controls.Add(Me.btnPush)
        Me.Controls.Add(Me.btnCreate)
        Me.Controls.Add(Me.btnRemoveItem)
        Me.Controls.Add(Me.btnAddItem)
        Me.Controls.Add(Me.lstCollection)
        Me.Controls.Add(Me.lblCollectionType)
        Me.Controls.Add(Me.cboColType)
        Me.Name = "frmCollectionClasses"
        Me.Text = "Collection Class Examples"
        Me.ResumeLayout(False)

    End Sub

End Class
