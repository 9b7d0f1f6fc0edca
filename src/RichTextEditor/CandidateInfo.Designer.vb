Namespace RichTextEditor
Partial Class CandidateInfo
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CandidateInfo))
        Me.lbl_CentreNum = New System.Windows.Forms.Label()
        Me.lbl_Exam = New System.Windows.Forms.Label()
        Me.lbl_CandNum = New System.Windows.Forms.Label()
        Me.lbl_Name = New System.Windows.Forms.Label()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btn_print = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tb_CentreNum = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tb_Exam = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tb_CandNum = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tb_Name = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lbl_CentreNum
        '
        Me.lbl_CentreNum.AutoSize = True
        Me.lbl_CentreNum.BackColor = System.Drawing.Color.White
        Me.lbl_CentreNum.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_CentreNum.ForeColor = System.Drawing.Color.Red
        Me.lbl_CentreNum.Location = New System.Drawing.Point(214, 246)
        Me.lbl_CentreNum.Name = "lbl_CentreNum"
        Me.lbl_CentreNum.Size = New System.Drawing.Size(136, 15)
        Me.lbl_CentreNum.TabIndex = 31
        Me.lbl_CentreNum.Text = "Error - Cannot be empty"
        Me.lbl_CentreNum.Visible = False
        '
        'lbl_Exam
        '
        Me.lbl_Exam.AutoSize = True
        Me.lbl_Exam.BackColor = System.Drawing.Color.White
        Me.lbl_Exam.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Exam.ForeColor = System.Drawing.Color.Red
        Me.lbl_Exam.Location = New System.Drawing.Point(214, 186)
        Me.lbl_Exam.Name = "lbl_Exam"
        Me.lbl_Exam.Size = New System.Drawing.Size(136, 15)
        Me.lbl_Exam.TabIndex = 30
        Me.lbl_Exam.Text = "Error - Cannot be empty"
        Me.lbl_Exam.Visible = False
        '
        'lbl_CandNum
        '
        Me.lbl_CandNum.AutoSize = True
        Me.lbl_CandNum.BackColor = System.Drawing.Color.White
        Me.lbl_CandNum.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_CandNum.ForeColor = System.Drawing.Color.Red
        Me.lbl_CandNum.Location = New System.Drawing.Point(214, 126)
        Me.lbl_CandNum.Name = "lbl_CandNum"
        Me.lbl_CandNum.Size = New System.Drawing.Size(136, 15)
        Me.lbl_CandNum.TabIndex = 29
        Me.lbl_CandNum.Text = "Error - Cannot be empty"
        Me.lbl_CandNum.Visible = False
        '
        'lbl_Name
        '
        Me.lbl_Name.AutoSize = True
        Me.lbl_Name.BackColor = System.Drawing.Color.White
        Me.lbl_Name.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Name.ForeColor = System.Drawing.Color.Red
        Me.lbl_Name.Location = New System.Drawing.Point(214, 66)
        Me.lbl_Name.Name = "lbl_Name"
        Me.lbl_Name.Size = New System.Drawing.Size(136, 15)
        Me.lbl_Name.TabIndex = 28
        Me.lbl_Name.Text = "Error - Cannot be empty"
        Me.lbl_Name.Visible = False
        '
        'btn_ok
        '
        Me.btn_ok.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ok.Image = CType(resources.GetObject("btn_ok.Image"), System.Drawing.Image)
        Me.btn_ok.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ok.Location = New System.Drawing.Point(144, 313)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(107, 32)
        Me.btn_ok.TabIndex = 27
        Me.btn_ok.Text = "Ok"
        Me.btn_ok.UseVisualStyleBackColor = True
        Me.btn_ok.Visible = False
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(30, 300)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(107, 32)
        Me.Button3.TabIndex = 26
        Me.Button3.Text = "Close"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label5.Location = New System.Drawing.Point(13, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(316, 19)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "This information will be printed onto each page"
        '
        'btn_print
        '
        Me.btn_print.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_print.Image = CType(resources.GetObject("btn_print.Image"), System.Drawing.Image)
        Me.btn_print.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_print.Location = New System.Drawing.Point(244, 300)
        Me.btn_print.Name = "btn_print"
        Me.btn_print.Size = New System.Drawing.Size(107, 32)
        Me.btn_print.TabIndex = 24
        Me.btn_print.Text = "Print"
        Me.btn_print.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(31, 220)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(111, 19)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Centre Number:"
        '
        'tb_CentreNum
        '
        Me.tb_CentreNum.BackColor = System.Drawing.Color.White
        Me.tb_CentreNum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_CentreNum.Location = New System.Drawing.Point(31, 241)
        Me.tb_CentreNum.Name = "tb_CentreNum"
        Me.tb_CentreNum.Size = New System.Drawing.Size(321, 27)
        Me.tb_CentreNum.TabIndex = 22
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(31, 160)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(213, 19)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Exam Board/Subject/Unit Code:"
        '
        'tb_Exam
        '
        Me.tb_Exam.BackColor = System.Drawing.Color.White
        Me.tb_Exam.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Exam.Location = New System.Drawing.Point(31, 181)
        Me.tb_Exam.Name = "tb_Exam"
        Me.tb_Exam.Size = New System.Drawing.Size(321, 27)
        Me.tb_Exam.TabIndex = 20
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(31, 100)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(134, 19)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Candidate Number:"
        '
        'tb_CandNum
        '
        Me.tb_CandNum.BackColor = System.Drawing.Color.White
        Me.tb_CandNum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_CandNum.Location = New System.Drawing.Point(31, 121)
        Me.tb_CandNum.Name = "tb_CandNum"
        Me.tb_CandNum.Size = New System.Drawing.Size(321, 27)
        Me.tb_CandNum.TabIndex = 18
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(31, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(148, 19)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Candidate Full Name:"
        '
        'tb_Name
        '
        Me.tb_Name.BackColor = System.Drawing.Color.White
        Me.tb_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Name.Location = New System.Drawing.Point(31, 61)
        Me.tb_Name.Name = "tb_Name"
        Me.tb_Name.Size = New System.Drawing.Size(321, 27)
        Me.tb_Name.TabIndex = 16
        '
        'CandidateInfo
        '
        Me.ClientSize = New System.Drawing.Size(384, 366)
        Me.Controls.Add(Me.lbl_CentreNum)
        Me.Controls.Add(Me.lbl_Exam)
        Me.Controls.Add(Me.lbl_CandNum)
        Me.Controls.Add(Me.lbl_Name)
        Me.Controls.Add(Me.btn_ok)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btn_print)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.tb_CentreNum)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.tb_Exam)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tb_CandNum)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tb_Name)
        Me.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "CandidateInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_CentreNum As System.Windows.Forms.Label
    Friend WithEvents lbl_Exam As System.Windows.Forms.Label
    Friend WithEvents lbl_CandNum As System.Windows.Forms.Label
    Friend WithEvents lbl_Name As System.Windows.Forms.Label
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btn_print As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tb_CentreNum As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tb_Exam As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tb_CandNum As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tb_Name As System.Windows.Forms.TextBox
End Class
End Namespace
