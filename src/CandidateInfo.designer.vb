<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CandidateInfo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CandidateInfo))
        Me.tb_Name = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tb_CandNum = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tb_Exam = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tb_CentreNum = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.btn_print = New System.Windows.Forms.Button()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.lbl_Name = New System.Windows.Forms.Label()
        Me.lbl_CandNum = New System.Windows.Forms.Label()
        Me.lbl_Exam = New System.Windows.Forms.Label()
        Me.lbl_CentreNum = New System.Windows.Forms.Label()
        Me.HTMLprintControl = New System.Windows.Forms.WebBrowser()
        Me.SuspendLayout()
        '
        'tb_Name
        '
        Me.tb_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Name.Location = New System.Drawing.Point(30, 70)
        Me.tb_Name.Name = "tb_Name"
        Me.tb_Name.Size = New System.Drawing.Size(321, 27)
        Me.tb_Name.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(30, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(148, 19)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Candidate Full Name:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(30, 110)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(134, 19)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Candidate Number:"
        '
        'tb_CandNum
        '
        Me.tb_CandNum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_CandNum.Location = New System.Drawing.Point(30, 130)
        Me.tb_CandNum.Name = "tb_CandNum"
        Me.tb_CandNum.Size = New System.Drawing.Size(321, 27)
        Me.tb_CandNum.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(30, 170)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(174, 19)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Exam Paper Title/Details:"
        '
        'tb_Exam
        '
        Me.tb_Exam.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Exam.Location = New System.Drawing.Point(30, 190)
        Me.tb_Exam.Name = "tb_Exam"
        Me.tb_Exam.Size = New System.Drawing.Size(321, 27)
        Me.tb_Exam.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(30, 230)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(111, 19)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Centre Number:"
        '
        'tb_CentreNum
        '
        Me.tb_CentreNum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_CentreNum.Location = New System.Drawing.Point(30, 250)
        Me.tb_CentreNum.Name = "tb_CentreNum"
        Me.tb_CentreNum.Size = New System.Drawing.Size(321, 27)
        Me.tb_CentreNum.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label5.Location = New System.Drawing.Point(12, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(267, 15)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "This information will be printed onto each page"
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(30, 300)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(107, 32)
        Me.Button3.TabIndex = 10
        Me.Button3.Text = "Cancel"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'btn_print
        '
        Me.btn_print.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_print.Image = CType(resources.GetObject("btn_print.Image"), System.Drawing.Image)
        Me.btn_print.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_print.Location = New System.Drawing.Point(244, 300)
        Me.btn_print.Name = "btn_print"
        Me.btn_print.Size = New System.Drawing.Size(107, 32)
        Me.btn_print.TabIndex = 8
        Me.btn_print.Text = "Print"
        Me.btn_print.UseVisualStyleBackColor = True
        '
        'btn_ok
        '
        Me.btn_ok.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ok.Image = CType(resources.GetObject("btn_ok.Image"), System.Drawing.Image)
        Me.btn_ok.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ok.Location = New System.Drawing.Point(143, 322)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(107, 32)
        Me.btn_ok.TabIndex = 11
        Me.btn_ok.Text = "Ok"
        Me.btn_ok.UseVisualStyleBackColor = True
        Me.btn_ok.Visible = False
        '
        'lbl_Name
        '
        Me.lbl_Name.AutoSize = True
        Me.lbl_Name.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_Name.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Name.ForeColor = System.Drawing.Color.Red
        Me.lbl_Name.Location = New System.Drawing.Point(212, 53)
        Me.lbl_Name.Name = "lbl_Name"
        Me.lbl_Name.Size = New System.Drawing.Size(136, 15)
        Me.lbl_Name.TabIndex = 12
        Me.lbl_Name.Text = "Error - Cannot be empty"
        Me.lbl_Name.Visible = False
        '
        'lbl_CandNum
        '
        Me.lbl_CandNum.AutoSize = True
        Me.lbl_CandNum.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_CandNum.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_CandNum.ForeColor = System.Drawing.Color.Red
        Me.lbl_CandNum.Location = New System.Drawing.Point(212, 113)
        Me.lbl_CandNum.Name = "lbl_CandNum"
        Me.lbl_CandNum.Size = New System.Drawing.Size(136, 15)
        Me.lbl_CandNum.TabIndex = 13
        Me.lbl_CandNum.Text = "Error - Cannot be empty"
        Me.lbl_CandNum.Visible = False
        '
        'lbl_Exam
        '
        Me.lbl_Exam.AutoSize = True
        Me.lbl_Exam.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_Exam.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Exam.ForeColor = System.Drawing.Color.Red
        Me.lbl_Exam.Location = New System.Drawing.Point(212, 173)
        Me.lbl_Exam.Name = "lbl_Exam"
        Me.lbl_Exam.Size = New System.Drawing.Size(136, 15)
        Me.lbl_Exam.TabIndex = 14
        Me.lbl_Exam.Text = "Error - Cannot be empty"
        Me.lbl_Exam.Visible = False
        '
        'lbl_CentreNum
        '
        Me.lbl_CentreNum.AutoSize = True
        Me.lbl_CentreNum.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_CentreNum.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_CentreNum.ForeColor = System.Drawing.Color.Red
        Me.lbl_CentreNum.Location = New System.Drawing.Point(212, 233)
        Me.lbl_CentreNum.Name = "lbl_CentreNum"
        Me.lbl_CentreNum.Size = New System.Drawing.Size(136, 15)
        Me.lbl_CentreNum.TabIndex = 15
        Me.lbl_CentreNum.Text = "Error - Cannot be empty"
        Me.lbl_CentreNum.Visible = False
        '
        'HTMLprintControl
        '
        Me.HTMLprintControl.Location = New System.Drawing.Point(0, 0)
        Me.HTMLprintControl.Name = "HTMLprintControl"
        Me.HTMLprintControl.Size = New System.Drawing.Size(20, 20)
        Me.HTMLprintControl.TabIndex = 16
        Me.HTMLprintControl.Visible = False
        '
        'CandidateInfo
        '
        Me.ClientSize = New System.Drawing.Size(384, 366)
        Me.ControlBox = False
        Me.Controls.Add(Me.HTMLprintControl)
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
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CandidateInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Candidate Information"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents tb_Name As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tb_CandNum As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tb_Exam As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tb_CentreNum As System.Windows.Forms.TextBox
    Friend WithEvents btn_print As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents lbl_Name As System.Windows.Forms.Label
    Friend WithEvents lbl_CandNum As System.Windows.Forms.Label
    Friend WithEvents lbl_Exam As System.Windows.Forms.Label
    Friend WithEvents lbl_CentreNum As System.Windows.Forms.Label
    Friend WithEvents HTMLprintControl As System.Windows.Forms.WebBrowser
End Class
