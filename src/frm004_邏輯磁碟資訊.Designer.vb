<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm004_邏輯磁碟資訊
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm004_邏輯磁碟資訊))
        Me.btnGetDriveInfo = New System.Windows.Forms.Button()
        Me.drivesDataGridView = New System.Windows.Forms.DataGridView()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me.drivesDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnGetDriveInfo
        '
        Me.btnGetDriveInfo.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.btnGetDriveInfo.Location = New System.Drawing.Point(433, 10)
        Me.btnGetDriveInfo.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnGetDriveInfo.Name = "btnGetDriveInfo"
        Me.btnGetDriveInfo.Size = New System.Drawing.Size(88, 30)
        Me.btnGetDriveInfo.TabIndex = 5
        Me.btnGetDriveInfo.Text = "分析"
        '
        'drivesDataGridView
        '
        Me.drivesDataGridView.AllowUserToAddRows = False
        Me.drivesDataGridView.AllowUserToDeleteRows = False
        Me.drivesDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.drivesDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.drivesDataGridView.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.drivesDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.drivesDataGridView.Location = New System.Drawing.Point(2, 47)
        Me.drivesDataGridView.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.drivesDataGridView.Name = "drivesDataGridView"
        Me.drivesDataGridView.ReadOnly = True
        Me.drivesDataGridView.RowTemplate.Height = 27
        Me.drivesDataGridView.Size = New System.Drawing.Size(620, 220)
        Me.drivesDataGridView.TabIndex = 6
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button1.Location = New System.Drawing.Point(525, 10)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 30)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "關閉(&C)"
        '
        'frm004_邏輯磁碟資訊
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(624, 271)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.drivesDataGridView)
        Me.Controls.Add(Me.btnGetDriveInfo)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm004_邏輯磁碟資訊"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "顯示邏輯磁碟資訊" & ChrW(&HF8F8) & " "
        CType(Me.drivesDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnGetDriveInfo As System.Windows.Forms.Button
    Friend WithEvents drivesDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
