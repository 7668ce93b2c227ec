<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtFeet1 = New System.Windows.Forms.TextBox
        Me.txtInches1 = New System.Windows.Forms.TextBox
        Me.txtFeet2 = New System.Windows.Forms.TextBox
        Me.txtInches2 = New System.Windows.Forms.TextBox
        Me.btnAdd = New System.Windows.Forms.Button
        Me.txtAnswer = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'txtFeet1
        '
        Me.txtFeet1.Location = New System.Drawing.Point(12, 12)
        Me.txtFeet1.Name = "txtFeet1"
        Me.txtFeet1.Size = New System.Drawing.Size(44, 19)
        Me.txtFeet1.TabIndex = 0
        '
        'txtInches1
        '
        Me.txtInches1.Location = New System.Drawing.Point(106, 12)
        Me.txtInches1.Name = "txtInches1"
        Me.txtInches1.Size = New System.Drawing.Size(44, 19)
        Me.txtInches1.TabIndex = 1
        '
        'txtFeet2
        '
        Me.txtFeet2.Location = New System.Drawing.Point(12, 54)
        Me.txtFeet2.Name = "txtFeet2"
        Me.txtFeet2.Size = New System.Drawing.Size(44, 19)
        Me.txtFeet2.TabIndex = 2
        '
        'txtInches2
        '
        Me.txtInches2.Location = New System.Drawing.Point(106, 54)
        Me.txtInches2.Name = "txtInches2"
        Me.txtInches2.Size = New System.Drawing.Size(44, 19)
        Me.txtInches2.TabIndex = 3
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(12, 101)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnAdd.TabIndex = 4
        Me.btnAdd.Text = "加算"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'txtAnswer
        '
        Me.txtAnswer.Location = New System.Drawing.Point(106, 105)
        Me.txtAnswer.Name = "txtAnswer"
        Me.txtAnswer.Size = New System.Drawing.Size(100, 19)
        Me.txtAnswer.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(62, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 12)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "フィート"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(62, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 12)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "フィート"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(156, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 12)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "インチ"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(156, 57)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 12)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "インチ"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(273, 151)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtAnswer)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.txtInches2)
        Me.Controls.Add(Me.txtFeet2)
        Me.Controls.Add(Me.txtInches1)
        Me.Controls.Add(Me.txtFeet1)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtFeet1 As System.Windows.Forms.TextBox
    Friend WithEvents txtInches1 As System.Windows.Forms.TextBox
    Friend WithEvents txtFeet2 As System.Windows.Forms.TextBox
    Friend WithEvents txtInches2 As System.Windows.Forms.TextBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents txtAnswer As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label

End Class
