<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm網路診斷程式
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm網路診斷程式))
    Me.Button1 = New System.Windows.Forms.Button
    Me.Label1 = New System.Windows.Forms.Label
    Me.Label2 = New System.Windows.Forms.Label
    Me.TextBox1 = New System.Windows.Forms.TextBox
    Me.TextBox2 = New System.Windows.Forms.TextBox
    Me.RadioButton1 = New System.Windows.Forms.RadioButton
    Me.RadioButton2 = New System.Windows.Forms.RadioButton
    Me.Label3 = New System.Windows.Forms.Label
    Me.Label4 = New System.Windows.Forms.Label
    Me.Button2 = New System.Windows.Forms.Button
    Me.RadioButton3 = New System.Windows.Forms.RadioButton
    Me.Label5 = New System.Windows.Forms.Label
    Me.SuspendLayout()
    '
    'Button1
    '
    Me.Button1.Location = New System.Drawing.Point(234, 231)
    Me.Button1.Name = "Button1"
    Me.Button1.Size = New System.Drawing.Size(75, 23)
    Me.Button1.TabIndex = 0
    Me.Button1.Text = "開始(&G)"
    Me.Button1.UseVisualStyleBackColor = True
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Location = New System.Drawing.Point(12, 26)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(101, 12)
    Me.Label1.TabIndex = 1
    Me.Label1.Text = "IP/URL或電腦名稱"
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Location = New System.Drawing.Point(71, 56)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(41, 12)
    Me.Label2.TabIndex = 2
    Me.Label2.Text = "通訊埠"
    '
    'TextBox1
    '
    Me.TextBox1.Location = New System.Drawing.Point(128, 23)
    Me.TextBox1.Name = "TextBox1"
    Me.TextBox1.Size = New System.Drawing.Size(270, 22)
    Me.TextBox1.TabIndex = 3
    Me.TextBox1.Text = "192.168.1.254"
    '
    'TextBox2
    '
    Me.TextBox2.Location = New System.Drawing.Point(128, 53)
    Me.TextBox2.Name = "TextBox2"
    Me.TextBox2.Size = New System.Drawing.Size(270, 22)
    Me.TextBox2.TabIndex = 4
    Me.TextBox2.Text = "10200"
    '
    'RadioButton1
    '
    Me.RadioButton1.AutoSize = True
    Me.RadioButton1.Location = New System.Drawing.Point(29, 142)
    Me.RadioButton1.Name = "RadioButton1"
    Me.RadioButton1.Size = New System.Drawing.Size(155, 16)
    Me.RadioButton1.TabIndex = 5
    Me.RadioButton1.TabStop = True
    Me.RadioButton1.Text = "測試目標電腦是否可連線"
    Me.RadioButton1.UseVisualStyleBackColor = True
    '
    'RadioButton2
    '
    Me.RadioButton2.AutoSize = True
    Me.RadioButton2.Location = New System.Drawing.Point(29, 177)
    Me.RadioButton2.Name = "RadioButton2"
    Me.RadioButton2.Size = New System.Drawing.Size(131, 16)
    Me.RadioButton2.TabIndex = 6
    Me.RadioButton2.TabStop = True
    Me.RadioButton2.Text = "測試通訊埠是否暢通"
    Me.RadioButton2.UseVisualStyleBackColor = True
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Location = New System.Drawing.Point(328, 144)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(14, 12)
    Me.Label3.TabIndex = 7
    Me.Label3.Text = "%"
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.Location = New System.Drawing.Point(328, 181)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(14, 12)
    Me.Label4.TabIndex = 8
    Me.Label4.Text = "%"
    '
    'Button2
    '
    Me.Button2.Location = New System.Drawing.Point(315, 231)
    Me.Button2.Name = "Button2"
    Me.Button2.Size = New System.Drawing.Size(75, 23)
    Me.Button2.TabIndex = 9
    Me.Button2.Text = "結束(&E)"
    Me.Button2.UseVisualStyleBackColor = True
    '
    'RadioButton3
    '
    Me.RadioButton3.AutoSize = True
    Me.RadioButton3.Location = New System.Drawing.Point(29, 104)
    Me.RadioButton3.Name = "RadioButton3"
    Me.RadioButton3.Size = New System.Drawing.Size(119, 16)
    Me.RadioButton3.TabIndex = 10
    Me.RadioButton3.TabStop = True
    Me.RadioButton3.Text = "本機網路是否啟動"
    Me.RadioButton3.UseVisualStyleBackColor = True
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.Location = New System.Drawing.Point(328, 106)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(14, 12)
    Me.Label5.TabIndex = 11
    Me.Label5.Text = "%"
    '
    'frm網路診斷程式
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
    Me.ClientSize = New System.Drawing.Size(410, 266)
    Me.Controls.Add(Me.Label5)
    Me.Controls.Add(Me.RadioButton3)
    Me.Controls.Add(Me.Button2)
    Me.Controls.Add(Me.Label4)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.RadioButton2)
    Me.Controls.Add(Me.RadioButton1)
    Me.Controls.Add(Me.TextBox2)
    Me.Controls.Add(Me.TextBox1)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.Button1)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.Name = "frm網路診斷程式"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "網路診斷程式"
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents Button1 As System.Windows.Forms.Button
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
  Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
  Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents Button2 As System.Windows.Forms.Button
  Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
  Friend WithEvents Label5 As System.Windows.Forms.Label

End Class
