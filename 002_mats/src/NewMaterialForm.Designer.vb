Partial Class NewMaterialForm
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
    Friend WithEvents lbxMats As System.Windows.Forms.ListBox
    Friend WithEvents tbxNewMatName As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents btnCreate As System.Windows.Forms.Button
    Friend WithEvents tbxMatID As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lbxMats = New System.Windows.Forms.ListBox
        Me.tbxNewMatName = New System.Windows.Forms.TextBox
        Me.tbxMatID = New System.Windows.Forms.TextBox
        Me.btnCreate = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lbxMats
        '
        Me.lbxMats.Location = New System.Drawing.Point(24, 32)
        Me.lbxMats.Name = "lbxMats"
        Me.lbxMats.Size = New System.Drawing.Size(240, 160)
        Me.lbxMats.TabIndex = 0
        '
        'tbxNewMatName
        '
        Me.tbxNewMatName.Location = New System.Drawing.Point(32, 224)
        Me.tbxNewMatName.Name = "tbxNewMatName"
        Me.tbxNewMatName.Size = New System.Drawing.Size(192, 20)
        Me.tbxNewMatName.TabIndex = 1
        Me.tbxNewMatName.Text = ""
        '
        'tbxMatID
        '
        Me.tbxMatID.Location = New System.Drawing.Point(32, 272)
        Me.tbxMatID.Name = "tbxMatID"
        Me.tbxMatID.TabIndex = 2
        Me.tbxMatID.Text = "9100"
        '
        'btnCreate
        '
        Me.btnCreate.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnCreate.Enabled = False
        Me.btnCreate.Location = New System.Drawing.Point(184, 312)
        Me.btnCreate.Name = "btnCreate"
        Me.btnCreate.TabIndex = 3
        Me.btnCreate.Text = "Create"
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(80, 312)
        Me.Button2.Name = "Button2"
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Cancel"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(32, 208)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Material Name"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(32, 256)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Material ID"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(24, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Material to Clone"
        '
        'NewMaterialForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(288, 349)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.btnCreate)
        Me.Controls.Add(Me.tbxMatID)
        Me.Controls.Add(Me.tbxNewMatName)
        Me.Controls.Add(Me.lbxMats)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "NewMaterialForm"
        Me.Text = "New Material"
        Me.ResumeLayout(False)

    End Sub

End Class
