<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_Contact
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cancel = New System.Windows.Forms.Button()
        Me.ok = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.wzipTextBox = New System.Windows.Forms.TextBox()
        Me.wstateTextBox = New System.Windows.Forms.TextBox()
        Me.wcityTextBox = New System.Windows.Forms.TextBox()
        Me.wstreetTextBox = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ageTextBox = New System.Windows.Forms.TextBox()
        Me.middle_nameTextBox = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.last_nameTextBox = New System.Windows.Forms.TextBox()
        Me.first_nameTextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.wphoneTextBox = New System.Windows.Forms.TextBox()
        Me.hphoneTextBox = New System.Windows.Forms.TextBox()
        Me.mphoneTextBox = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.hzipTextBox = New System.Windows.Forms.TextBox()
        Me.hstateTextBox = New System.Windows.Forms.TextBox()
        Me.hcityTextBox = New System.Windows.Forms.TextBox()
        Me.hstreetTextBox = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cancel
        '
        Me.cancel.Location = New System.Drawing.Point(449, 268)
        Me.cancel.Name = "cancel"
        Me.cancel.Size = New System.Drawing.Size(75, 23)
        Me.cancel.TabIndex = 22
        Me.cancel.Text = "&Cancel"
        Me.cancel.UseVisualStyleBackColor = True
        '
        'ok
        '
        Me.ok.Location = New System.Drawing.Point(368, 268)
        Me.ok.Name = "ok"
        Me.ok.Size = New System.Drawing.Size(75, 23)
        Me.ok.TabIndex = 21
        Me.ok.Text = "&OK"
        Me.ok.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.wzipTextBox)
        Me.GroupBox4.Controls.Add(Me.wstateTextBox)
        Me.GroupBox4.Controls.Add(Me.wcityTextBox)
        Me.GroupBox4.Controls.Add(Me.wstreetTextBox)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Location = New System.Drawing.Point(269, 139)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(256, 123)
        Me.GroupBox4.TabIndex = 20
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Work Address"
        '
        'wzipTextBox
        '
        Me.wzipTextBox.Location = New System.Drawing.Point(50, 92)
        Me.wzipTextBox.Name = "wzipTextBox"
        Me.wzipTextBox.Size = New System.Drawing.Size(99, 20)
        Me.wzipTextBox.TabIndex = 14
        '
        'wstateTextBox
        '
        Me.wstateTextBox.Location = New System.Drawing.Point(50, 69)
        Me.wstateTextBox.Name = "wstateTextBox"
        Me.wstateTextBox.Size = New System.Drawing.Size(99, 20)
        Me.wstateTextBox.TabIndex = 13
        '
        'wcityTextBox
        '
        Me.wcityTextBox.Location = New System.Drawing.Point(50, 45)
        Me.wcityTextBox.Name = "wcityTextBox"
        Me.wcityTextBox.Size = New System.Drawing.Size(151, 20)
        Me.wcityTextBox.TabIndex = 12
        '
        'wstreetTextBox
        '
        Me.wstreetTextBox.Location = New System.Drawing.Point(50, 22)
        Me.wstreetTextBox.Name = "wstreetTextBox"
        Me.wstreetTextBox.Size = New System.Drawing.Size(200, 20)
        Me.wstreetTextBox.TabIndex = 11
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 25)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 13)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Street:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 95)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(25, 13)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "Zip:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 48)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(27, 13)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "City:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 72)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(35, 13)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "State:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ageTextBox)
        Me.GroupBox3.Controls.Add(Me.middle_nameTextBox)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.last_nameTextBox)
        Me.GroupBox3.Controls.Add(Me.first_nameTextBox)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 9)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(255, 147)
        Me.GroupBox3.TabIndex = 19
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "General"
        '
        'ageTextBox
        '
        Me.ageTextBox.Location = New System.Drawing.Point(72, 96)
        Me.ageTextBox.Name = "ageTextBox"
        Me.ageTextBox.Size = New System.Drawing.Size(46, 20)
        Me.ageTextBox.TabIndex = 3
        '
        'middle_nameTextBox
        '
        Me.middle_nameTextBox.Location = New System.Drawing.Point(72, 45)
        Me.middle_nameTextBox.Name = "middle_nameTextBox"
        Me.middle_nameTextBox.Size = New System.Drawing.Size(177, 20)
        Me.middle_nameTextBox.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 48)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 13)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "Middle:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 99)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 13)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Age:"
        '
        'last_nameTextBox
        '
        Me.last_nameTextBox.Location = New System.Drawing.Point(72, 70)
        Me.last_nameTextBox.Name = "last_nameTextBox"
        Me.last_nameTextBox.Size = New System.Drawing.Size(177, 20)
        Me.last_nameTextBox.TabIndex = 2
        '
        'first_nameTextBox
        '
        Me.first_nameTextBox.Location = New System.Drawing.Point(72, 22)
        Me.first_nameTextBox.Name = "first_nameTextBox"
        Me.first_nameTextBox.Size = New System.Drawing.Size(177, 20)
        Me.first_nameTextBox.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "First Name:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Last Name:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.wphoneTextBox)
        Me.GroupBox2.Controls.Add(Me.hphoneTextBox)
        Me.GroupBox2.Controls.Add(Me.mphoneTextBox)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 162)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(256, 100)
        Me.GroupBox2.TabIndex = 18
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Phone Numbers"
        '
        'wphoneTextBox
        '
        Me.wphoneTextBox.Location = New System.Drawing.Point(87, 69)
        Me.wphoneTextBox.Name = "wphoneTextBox"
        Me.wphoneTextBox.Size = New System.Drawing.Size(127, 20)
        Me.wphoneTextBox.TabIndex = 6
        '
        'hphoneTextBox
        '
        Me.hphoneTextBox.Location = New System.Drawing.Point(87, 46)
        Me.hphoneTextBox.Name = "hphoneTextBox"
        Me.hphoneTextBox.Size = New System.Drawing.Size(127, 20)
        Me.hphoneTextBox.TabIndex = 5
        '
        'mphoneTextBox
        '
        Me.mphoneTextBox.Location = New System.Drawing.Point(87, 23)
        Me.mphoneTextBox.Name = "mphoneTextBox"
        Me.mphoneTextBox.Size = New System.Drawing.Size(127, 20)
        Me.mphoneTextBox.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 13)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Work Phone:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Mobile Phone:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Home Phone:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.hzipTextBox)
        Me.GroupBox1.Controls.Add(Me.hstateTextBox)
        Me.GroupBox1.Controls.Add(Me.hcityTextBox)
        Me.GroupBox1.Controls.Add(Me.hstreetTextBox)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Location = New System.Drawing.Point(268, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(256, 124)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Home Address"
        '
        'hzipTextBox
        '
        Me.hzipTextBox.Location = New System.Drawing.Point(50, 92)
        Me.hzipTextBox.Name = "hzipTextBox"
        Me.hzipTextBox.Size = New System.Drawing.Size(99, 20)
        Me.hzipTextBox.TabIndex = 10
        '
        'hstateTextBox
        '
        Me.hstateTextBox.Location = New System.Drawing.Point(50, 69)
        Me.hstateTextBox.Name = "hstateTextBox"
        Me.hstateTextBox.Size = New System.Drawing.Size(99, 20)
        Me.hstateTextBox.TabIndex = 9
        '
        'hcityTextBox
        '
        Me.hcityTextBox.Location = New System.Drawing.Point(50, 45)
        Me.hcityTextBox.Name = "hcityTextBox"
        Me.hcityTextBox.Size = New System.Drawing.Size(151, 20)
        Me.hcityTextBox.TabIndex = 8
        '
        'hstreetTextBox
        '
        Me.hstreetTextBox.Location = New System.Drawing.Point(50, 22)
        Me.hstreetTextBox.Name = "hstreetTextBox"
        Me.hstreetTextBox.Size = New System.Drawing.Size(200, 20)
        Me.hstreetTextBox.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Street:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 95)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(25, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Zip:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(27, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "City:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "State:"
        '
        'Add_Contact
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(536, 294)
        Me.Controls.Add(Me.cancel)
        Me.Controls.Add(Me.ok)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "Add_Contact"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Contact"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cancel As System.Windows.Forms.Button
    Friend WithEvents ok As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents wzipTextBox As System.Windows.Forms.TextBox
    Friend WithEvents wstateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents wcityTextBox As System.Windows.Forms.TextBox
    Friend WithEvents wstreetTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ageTextBox As System.Windows.Forms.TextBox
    Friend WithEvents middle_nameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents last_nameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents first_nameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents wphoneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents hphoneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents mphoneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents hzipTextBox As System.Windows.Forms.TextBox
    Friend WithEvents hstateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents hcityTextBox As System.Windows.Forms.TextBox
    Friend WithEvents hstreetTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
