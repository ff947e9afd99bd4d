<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.ID = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.AFNText = New System.Windows.Forms.TextBox()
        Me.CLNText = New System.Windows.Forms.TextBox()
        Me.CFNText = New System.Windows.Forms.TextBox()
        Me.NWText = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.LastButton = New System.Windows.Forms.Button()
        Me.FirstButton = New System.Windows.Forms.Button()
        Me.PrevButton = New System.Windows.Forms.Button()
        Me.NextButton = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.UpdateButton = New System.Windows.Forms.Button()
        Me.NewButton = New System.Windows.Forms.Button()
        Me.DeleteButton = New System.Windows.Forms.Button()
        Me.SearchButton = New System.Windows.Forms.Button()
        Me.SearchBox = New System.Windows.Forms.TextBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ALNText = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.JobText = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ID
        '
        Me.ID.AutoSize = True
        Me.ID.Font = New System.Drawing.Font("Mongolian Baiti", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ID.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.ID.Location = New System.Drawing.Point(9, 194)
        Me.ID.Name = "ID"
        Me.ID.Size = New System.Drawing.Size(100, 11)
        Me.ID.TabIndex = 0
        Me.ID.Text = "Actor First Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Mongolian Baiti", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label2.Location = New System.Drawing.Point(9, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(115, 11)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Caracter First Name"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Mongolian Baiti", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label3.Location = New System.Drawing.Point(9, 111)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 11)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Character Last Name"
        '
        'AFNText
        '
        Me.AFNText.Location = New System.Drawing.Point(11, 208)
        Me.AFNText.Name = "AFNText"
        Me.AFNText.Size = New System.Drawing.Size(100, 20)
        Me.AFNText.TabIndex = 3
        '
        'CLNText
        '
        Me.CLNText.Location = New System.Drawing.Point(12, 127)
        Me.CLNText.Name = "CLNText"
        Me.CLNText.Size = New System.Drawing.Size(100, 20)
        Me.CLNText.TabIndex = 4
        '
        'CFNText
        '
        Me.CFNText.Location = New System.Drawing.Point(12, 87)
        Me.CFNText.Name = "CFNText"
        Me.CFNText.Size = New System.Drawing.Size(100, 20)
        Me.CFNText.TabIndex = 5
        '
        'NWText
        '
        Me.NWText.Location = New System.Drawing.Point(12, 167)
        Me.NWText.Name = "NWText"
        Me.NWText.Size = New System.Drawing.Size(100, 20)
        Me.NWText.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Mongolian Baiti", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label1.Location = New System.Drawing.Point(9, 151)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 11)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Actor Net Worth"
        '
        'SaveButton
        '
        Me.SaveButton.BackColor = System.Drawing.Color.Teal
        Me.SaveButton.Location = New System.Drawing.Point(282, 30)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(139, 68)
        Me.SaveButton.TabIndex = 8
        Me.SaveButton.Text = "Save"
        Me.SaveButton.UseVisualStyleBackColor = False
        '
        'LastButton
        '
        Me.LastButton.BackColor = System.Drawing.Color.Teal
        Me.LastButton.Location = New System.Drawing.Point(138, 104)
        Me.LastButton.Name = "LastButton"
        Me.LastButton.Size = New System.Drawing.Size(139, 64)
        Me.LastButton.TabIndex = 11
        Me.LastButton.Text = "Last"
        Me.LastButton.UseVisualStyleBackColor = False
        '
        'FirstButton
        '
        Me.FirstButton.BackColor = System.Drawing.Color.Teal
        Me.FirstButton.Location = New System.Drawing.Point(138, 28)
        Me.FirstButton.Name = "FirstButton"
        Me.FirstButton.Size = New System.Drawing.Size(139, 68)
        Me.FirstButton.TabIndex = 12
        Me.FirstButton.Text = "First"
        Me.FirstButton.UseVisualStyleBackColor = False
        '
        'PrevButton
        '
        Me.PrevButton.BackColor = System.Drawing.Color.Teal
        Me.PrevButton.Location = New System.Drawing.Point(138, 174)
        Me.PrevButton.Name = "PrevButton"
        Me.PrevButton.Size = New System.Drawing.Size(139, 97)
        Me.PrevButton.TabIndex = 13
        Me.PrevButton.Text = "Previous"
        Me.PrevButton.UseVisualStyleBackColor = False
        '
        'NextButton
        '
        Me.NextButton.BackColor = System.Drawing.Color.Teal
        Me.NextButton.Location = New System.Drawing.Point(283, 104)
        Me.NextButton.Name = "NextButton"
        Me.NextButton.Size = New System.Drawing.Size(139, 64)
        Me.NextButton.TabIndex = 14
        Me.NextButton.Text = "Next"
        Me.NextButton.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(427, 103)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(139, 209)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 15
        Me.PictureBox1.TabStop = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'UpdateButton
        '
        Me.UpdateButton.BackColor = System.Drawing.Color.Teal
        Me.UpdateButton.Location = New System.Drawing.Point(283, 174)
        Me.UpdateButton.Name = "UpdateButton"
        Me.UpdateButton.Size = New System.Drawing.Size(139, 97)
        Me.UpdateButton.TabIndex = 16
        Me.UpdateButton.Text = "Update"
        Me.UpdateButton.UseVisualStyleBackColor = False
        '
        'NewButton
        '
        Me.NewButton.BackColor = System.Drawing.Color.Teal
        Me.NewButton.Location = New System.Drawing.Point(427, 31)
        Me.NewButton.Name = "NewButton"
        Me.NewButton.Size = New System.Drawing.Size(68, 64)
        Me.NewButton.TabIndex = 17
        Me.NewButton.Text = "New"
        Me.NewButton.UseVisualStyleBackColor = False
        '
        'DeleteButton
        '
        Me.DeleteButton.BackColor = System.Drawing.Color.Teal
        Me.DeleteButton.Location = New System.Drawing.Point(498, 31)
        Me.DeleteButton.Name = "DeleteButton"
        Me.DeleteButton.Size = New System.Drawing.Size(68, 64)
        Me.DeleteButton.TabIndex = 18
        Me.DeleteButton.Text = "Delete"
        Me.DeleteButton.UseVisualStyleBackColor = False
        '
        'SearchButton
        '
        Me.SearchButton.BackColor = System.Drawing.Color.Teal
        Me.SearchButton.Location = New System.Drawing.Point(138, 277)
        Me.SearchButton.Name = "SearchButton"
        Me.SearchButton.Size = New System.Drawing.Size(139, 36)
        Me.SearchButton.TabIndex = 19
        Me.SearchButton.Text = "Search"
        Me.SearchButton.UseVisualStyleBackColor = False
        '
        'SearchBox
        '
        Me.SearchBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchBox.Location = New System.Drawing.Point(284, 277)
        Me.SearchBox.Name = "SearchBox"
        Me.SearchBox.Size = New System.Drawing.Size(137, 35)
        Me.SearchBox.TabIndex = 20
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(138, 4)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox1.TabIndex = 21
        '
        'ALNText
        '
        Me.ALNText.Location = New System.Drawing.Point(12, 251)
        Me.ALNText.Name = "ALNText"
        Me.ALNText.Size = New System.Drawing.Size(100, 20)
        Me.ALNText.TabIndex = 25
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Mongolian Baiti", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label4.Location = New System.Drawing.Point(9, 235)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 11)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Actor Last Name"
        '
        'JobText
        '
        Me.JobText.Location = New System.Drawing.Point(12, 48)
        Me.JobText.Name = "JobText"
        Me.JobText.Size = New System.Drawing.Size(100, 20)
        Me.JobText.TabIndex = 23
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Mongolian Baiti", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label5.Location = New System.Drawing.Point(9, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 11)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "Character Job"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(585, 322)
        Me.Controls.Add(Me.ALNText)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.JobText)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.SearchBox)
        Me.Controls.Add(Me.SearchButton)
        Me.Controls.Add(Me.DeleteButton)
        Me.Controls.Add(Me.NewButton)
        Me.Controls.Add(Me.UpdateButton)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.NextButton)
        Me.Controls.Add(Me.PrevButton)
        Me.Controls.Add(Me.FirstButton)
        Me.Controls.Add(Me.LastButton)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.NWText)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CFNText)
        Me.Controls.Add(Me.CLNText)
        Me.Controls.Add(Me.AFNText)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ID)
        Me.Name = "Form1"
        Me.Text = "Form1"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ID As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents AFNText As TextBox
    Friend WithEvents CLNText As TextBox
    Friend WithEvents CFNText As TextBox
    Friend WithEvents NWText As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents SaveButton As Button
    Friend WithEvents LastButton As Button
    Friend WithEvents FirstButton As Button
    Friend WithEvents PrevButton As Button
    Friend WithEvents NextButton As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents UpdateButton As Button
    Friend WithEvents NewButton As Button
    Friend WithEvents DeleteButton As Button
    Friend WithEvents SearchButton As Button
    Friend WithEvents SearchBox As TextBox
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents ALNText As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents JobText As TextBox
    Friend WithEvents Label5 As Label
End Class
