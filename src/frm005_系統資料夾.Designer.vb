<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm005_系統資料夾
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm005_系統資料夾))
        Me.btnShowSpecialDirectory = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.SpecialDirectoryName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SpecialDirectoryPath = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnShowSpecialDirectory
        '
        Me.btnShowSpecialDirectory.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.btnShowSpecialDirectory.Location = New System.Drawing.Point(498, 11)
        Me.btnShowSpecialDirectory.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnShowSpecialDirectory.Name = "btnShowSpecialDirectory"
        Me.btnShowSpecialDirectory.Size = New System.Drawing.Size(77, 27)
        Me.btnShowSpecialDirectory.TabIndex = 0
        Me.btnShowSpecialDirectory.Text = "分析"
        Me.btnShowSpecialDirectory.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SpecialDirectoryName, Me.SpecialDirectoryPath})
        Me.DataGridView1.Location = New System.Drawing.Point(4, 42)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 27
        Me.DataGridView1.Size = New System.Drawing.Size(656, 254)
        Me.DataGridView1.TabIndex = 2
        '
        'SpecialDirectoryName
        '
        Me.SpecialDirectoryName.HeaderText = "特殊資料夾名稱"
        Me.SpecialDirectoryName.Name = "SpecialDirectoryName"
        Me.SpecialDirectoryName.ToolTipText = "此欄位顯示出電腦上特殊資料夾的名稱"
        Me.SpecialDirectoryName.Width = 150
        '
        'SpecialDirectoryPath
        '
        Me.SpecialDirectoryPath.HeaderText = "特殊資料夾實際路徑"
        Me.SpecialDirectoryPath.Name = "SpecialDirectoryPath"
        Me.SpecialDirectoryPath.ToolTipText = "此欄位顯示出電腦上特殊資料夾的實際路徑"
        Me.SpecialDirectoryPath.Width = 300
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button1.Location = New System.Drawing.Point(579, 11)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(77, 27)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "關閉(&C)"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'from005_系統資料夾
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(661, 298)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.btnShowSpecialDirectory)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "from005_系統資料夾"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "系統資料夾"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnShowSpecialDirectory As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents SpecialDirectoryName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SpecialDirectoryPath As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button1 As System.Windows.Forms.Button

End Class
