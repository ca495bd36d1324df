<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNameGenerator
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNameGenerator))
        Me.txtFirstName = New System.Windows.Forms.TextBox()
        Me.btnGenerate = New System.Windows.Forms.Button()
        Me.rbFemale = New System.Windows.Forms.RadioButton()
        Me.rbMale = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtLastName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtMiddleName = New System.Windows.Forms.TextBox()
        Me.txtFullName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkMiddleName = New System.Windows.Forms.CheckBox()
        Me.cboNameList = New System.Windows.Forms.ComboBox()
        Me.tcNames = New System.Windows.Forms.TabControl()
        Me.tpOneName = New System.Windows.Forms.TabPage()
        Me.tpListOfNames = New System.Windows.Forms.TabPage()
        Me.txtListOfNames = New System.Windows.Forms.TextBox()
        Me.txtQuantity = New System.Windows.Forms.TextBox()
        Me.lblQuantity = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblProgramInfo = New System.Windows.Forms.Label()
        Me.tcNames.SuspendLayout()
        Me.tpOneName.SuspendLayout()
        Me.tpListOfNames.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtFirstName
        '
        Me.txtFirstName.Location = New System.Drawing.Point(6, 19)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(100, 20)
        Me.txtFirstName.TabIndex = 7
        '
        'btnGenerate
        '
        Me.btnGenerate.Location = New System.Drawing.Point(267, 338)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(75, 23)
        Me.btnGenerate.TabIndex = 13
        Me.btnGenerate.Text = "Generate"
        Me.btnGenerate.UseVisualStyleBackColor = True
        '
        'rbFemale
        '
        Me.rbFemale.AutoSize = True
        Me.rbFemale.Location = New System.Drawing.Point(115, 63)
        Me.rbFemale.Name = "rbFemale"
        Me.rbFemale.Size = New System.Drawing.Size(93, 17)
        Me.rbFemale.TabIndex = 3
        Me.rbFemale.TabStop = True
        Me.rbFemale.Text = "Female names"
        Me.rbFemale.UseVisualStyleBackColor = True
        '
        'rbMale
        '
        Me.rbMale.AutoSize = True
        Me.rbMale.Checked = True
        Me.rbMale.Location = New System.Drawing.Point(12, 63)
        Me.rbMale.Name = "rbMale"
        Me.rbMale.Size = New System.Drawing.Size(82, 17)
        Me.rbMale.TabIndex = 2
        Me.rbMale.TabStop = True
        Me.rbMale.Text = "Male names"
        Me.rbMale.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "First name:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(215, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Last name:"
        '
        'txtLastName
        '
        Me.txtLastName.Location = New System.Drawing.Point(218, 19)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(100, 20)
        Me.txtLastName.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(109, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Middle name:"
        '
        'txtMiddleName
        '
        Me.txtMiddleName.Location = New System.Drawing.Point(112, 19)
        Me.txtMiddleName.Name = "txtMiddleName"
        Me.txtMiddleName.Size = New System.Drawing.Size(100, 20)
        Me.txtMiddleName.TabIndex = 8
        '
        'txtFullName
        '
        Me.txtFullName.Location = New System.Drawing.Point(6, 70)
        Me.txtFullName.Name = "txtFullName"
        Me.txtFullName.Size = New System.Drawing.Size(312, 20)
        Me.txtFullName.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 54)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Complete name:"
        '
        'chkMiddleName
        '
        Me.chkMiddleName.AutoSize = True
        Me.chkMiddleName.Checked = True
        Me.chkMiddleName.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMiddleName.Location = New System.Drawing.Point(12, 86)
        Me.chkMiddleName.Name = "chkMiddleName"
        Me.chkMiddleName.Size = New System.Drawing.Size(132, 17)
        Me.chkMiddleName.TabIndex = 5
        Me.chkMiddleName.Text = "Generate middle name"
        Me.chkMiddleName.UseVisualStyleBackColor = True
        '
        'cboNameList
        '
        Me.cboNameList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNameList.FormattingEnabled = True
        Me.cboNameList.Location = New System.Drawing.Point(12, 24)
        Me.cboNameList.Name = "cboNameList"
        Me.cboNameList.Size = New System.Drawing.Size(330, 21)
        Me.cboNameList.TabIndex = 1
        '
        'tcNames
        '
        Me.tcNames.Controls.Add(Me.tpOneName)
        Me.tcNames.Controls.Add(Me.tpListOfNames)
        Me.tcNames.Location = New System.Drawing.Point(12, 114)
        Me.tcNames.Name = "tcNames"
        Me.tcNames.SelectedIndex = 0
        Me.tcNames.Size = New System.Drawing.Size(334, 218)
        Me.tcNames.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tcNames.TabIndex = 6
        '
        'tpOneName
        '
        Me.tpOneName.Controls.Add(Me.txtFirstName)
        Me.tpOneName.Controls.Add(Me.Label1)
        Me.tpOneName.Controls.Add(Me.txtLastName)
        Me.tpOneName.Controls.Add(Me.Label4)
        Me.tpOneName.Controls.Add(Me.Label2)
        Me.tpOneName.Controls.Add(Me.txtFullName)
        Me.tpOneName.Controls.Add(Me.txtMiddleName)
        Me.tpOneName.Controls.Add(Me.Label3)
        Me.tpOneName.Location = New System.Drawing.Point(4, 22)
        Me.tpOneName.Name = "tpOneName"
        Me.tpOneName.Padding = New System.Windows.Forms.Padding(3)
        Me.tpOneName.Size = New System.Drawing.Size(326, 192)
        Me.tpOneName.TabIndex = 0
        Me.tpOneName.Text = "One name"
        Me.tpOneName.UseVisualStyleBackColor = True
        '
        'tpListOfNames
        '
        Me.tpListOfNames.Controls.Add(Me.txtListOfNames)
        Me.tpListOfNames.Location = New System.Drawing.Point(4, 22)
        Me.tpListOfNames.Name = "tpListOfNames"
        Me.tpListOfNames.Padding = New System.Windows.Forms.Padding(3)
        Me.tpListOfNames.Size = New System.Drawing.Size(326, 192)
        Me.tpListOfNames.TabIndex = 1
        Me.tpListOfNames.Text = "List of names"
        Me.tpListOfNames.UseVisualStyleBackColor = True
        '
        'txtListOfNames
        '
        Me.txtListOfNames.Location = New System.Drawing.Point(6, 6)
        Me.txtListOfNames.Multiline = True
        Me.txtListOfNames.Name = "txtListOfNames"
        Me.txtListOfNames.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtListOfNames.Size = New System.Drawing.Size(314, 180)
        Me.txtListOfNames.TabIndex = 11
        '
        'txtQuantity
        '
        Me.txtQuantity.Location = New System.Drawing.Point(307, 62)
        Me.txtQuantity.MaxLength = 2
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Size = New System.Drawing.Size(35, 20)
        Me.txtQuantity.TabIndex = 4
        '
        'lblQuantity
        '
        Me.lblQuantity.AutoSize = True
        Me.lblQuantity.Location = New System.Drawing.Point(252, 65)
        Me.lblQuantity.Name = "lblQuantity"
        Me.lblQuantity.Size = New System.Drawing.Size(49, 13)
        Me.lblQuantity.TabIndex = 16
        Me.lblQuantity.Text = "Quantity:"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(12, 338)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 12
        Me.btnClose.Text = "Exit"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lblProgramInfo
        '
        Me.lblProgramInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProgramInfo.Location = New System.Drawing.Point(9, 3)
        Me.lblProgramInfo.Name = "lblProgramInfo"
        Me.lblProgramInfo.Size = New System.Drawing.Size(343, 18)
        Me.lblProgramInfo.TabIndex = 18
        Me.lblProgramInfo.Text = "..."
        Me.lblProgramInfo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'frmNameGenerator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(358, 372)
        Me.Controls.Add(Me.lblProgramInfo)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblQuantity)
        Me.Controls.Add(Me.txtQuantity)
        Me.Controls.Add(Me.tcNames)
        Me.Controls.Add(Me.cboNameList)
        Me.Controls.Add(Me.chkMiddleName)
        Me.Controls.Add(Me.rbMale)
        Me.Controls.Add(Me.rbFemale)
        Me.Controls.Add(Me.btnGenerate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmNameGenerator"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NameGenerator"
        Me.tcNames.ResumeLayout(False)
        Me.tpOneName.ResumeLayout(False)
        Me.tpOneName.PerformLayout()
        Me.tpListOfNames.ResumeLayout(False)
        Me.tpListOfNames.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtFirstName As System.Windows.Forms.TextBox
    Friend WithEvents btnGenerate As System.Windows.Forms.Button
    Friend WithEvents rbFemale As System.Windows.Forms.RadioButton
    Friend WithEvents rbMale As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtLastName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtMiddleName As System.Windows.Forms.TextBox
    Friend WithEvents txtFullName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkMiddleName As System.Windows.Forms.CheckBox
    Friend WithEvents cboNameList As System.Windows.Forms.ComboBox
    Friend WithEvents tcNames As System.Windows.Forms.TabControl
    Friend WithEvents tpOneName As System.Windows.Forms.TabPage
    Friend WithEvents tpListOfNames As System.Windows.Forms.TabPage
    Friend WithEvents txtListOfNames As System.Windows.Forms.TextBox
    Friend WithEvents txtQuantity As System.Windows.Forms.TextBox
    Friend WithEvents lblQuantity As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblProgramInfo As System.Windows.Forms.Label

End Class
