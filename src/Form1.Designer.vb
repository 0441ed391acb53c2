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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        btLoad = New Button()
        btCloseAll = New Button()
        btSum = New Button()
        DataGridView1 = New DataGridView()
        Column1 = New DataGridViewTextBoxColumn()
        Column2 = New DataGridViewTextBoxColumn()
        Column3 = New DataGridViewTextBoxColumn()
        Column4 = New DataGridViewTextBoxColumn()
        PictureBox2 = New PictureBox()
        cboDeltaType = New ComboBox()
        labDeltaType = New Label()
        labMVType = New Label()
        cboMVType = New ComboBox()
        CType(DataGridView1, ComponentModel.ISupportInitialize).BeginInit()
        CType(PictureBox2, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' btLoad
        ' 
        btLoad.Location = New Point(54, 28)
        btLoad.Name = "btLoad"
        btLoad.Size = New Size(91, 61)
        btLoad.TabIndex = 0
        btLoad.Text = "Load"
        btLoad.UseVisualStyleBackColor = True
        ' 
        ' btCloseAll
        ' 
        btCloseAll.Location = New Point(54, 124)
        btCloseAll.Name = "btCloseAll"
        btCloseAll.Size = New Size(91, 61)
        btCloseAll.TabIndex = 1
        btCloseAll.Text = "Close All"
        btCloseAll.UseVisualStyleBackColor = True
        ' 
        ' btSum
        ' 
        btSum.Location = New Point(54, 216)
        btSum.Name = "btSum"
        btSum.Size = New Size(91, 61)
        btSum.TabIndex = 2
        btSum.Text = "Sum"
        btSum.UseVisualStyleBackColor = True
        ' 
        ' DataGridView1
        ' 
        DataGridView1.BackgroundColor = SystemColors.ActiveCaption
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView1.Columns.AddRange(New DataGridViewColumn() {Column1, Column2, Column3, Column4})
        DataGridView1.Location = New Point(12, 345)
        DataGridView1.Name = "DataGridView1"
        DataGridView1.RowHeadersVisible = False
        DataGridView1.RowHeadersWidth = 51
        DataGridView1.Size = New Size(268, 242)
        DataGridView1.TabIndex = 3
        ' 
        ' Column1
        ' 
        Column1.HeaderText = ""
        Column1.MinimumWidth = 6
        Column1.Name = "Column1"
        Column1.Visible = False
        Column1.Width = 125
        ' 
        ' Column2
        ' 
        Column2.HeaderText = "#"
        Column2.MinimumWidth = 6
        Column2.Name = "Column2"
        Column2.Width = 40
        ' 
        ' Column3
        ' 
        Column3.HeaderText = "Market Value"
        Column3.MinimumWidth = 6
        Column3.Name = "Column3"
        Column3.Width = 125
        ' 
        ' Column4
        ' 
        Column4.HeaderText = "Delta for Type"
        Column4.MinimumWidth = 6
        Column4.Name = "Column4"
        Column4.Width = 80
        ' 
        ' PictureBox2
        ' 
        PictureBox2.Image = My.Resources.Resources._3dMix
        PictureBox2.Location = New Point(-4, 3)
        PictureBox2.Name = "PictureBox2"
        PictureBox2.Size = New Size(312, 615)
        PictureBox2.TabIndex = 5
        PictureBox2.TabStop = False
        ' 
        ' cboDeltaType
        ' 
        cboDeltaType.Font = New Font("Segoe UI", 10.8F, FontStyle.Bold, GraphicsUnit.Point)
        cboDeltaType.FormattingEnabled = True
        cboDeltaType.Location = New Point(165, 306)
        cboDeltaType.Name = "cboDeltaType"
        cboDeltaType.Size = New Size(115, 33)
        cboDeltaType.TabIndex = 43
        ' 
        ' labDeltaType
        ' 
        labDeltaType.AutoSize = True
        labDeltaType.BackColor = Color.Transparent
        labDeltaType.Location = New Point(165, 283)
        labDeltaType.Name = "labDeltaType"
        labDeltaType.Size = New Size(80, 20)
        labDeltaType.TabIndex = 44
        labDeltaType.Text = "Delta Type"
        ' 
        ' labMVType
        ' 
        labMVType.AutoSize = True
        labMVType.BackColor = Color.Transparent
        labMVType.Location = New Point(12, 283)
        labMVType.Name = "labMVType"
        labMVType.Size = New Size(66, 20)
        labMVType.TabIndex = 46
        labMVType.Text = "MV Type"
        ' 
        ' cboMVType
        ' 
        cboMVType.Font = New Font("Segoe UI", 10.8F, FontStyle.Bold, GraphicsUnit.Point)
        cboMVType.FormattingEnabled = True
        cboMVType.Location = New Point(12, 306)
        cboMVType.Name = "cboMVType"
        cboMVType.Size = New Size(115, 33)
        cboMVType.TabIndex = 45
        ' 
        ' Form1
        ' 
        AutoScaleDimensions = New SizeF(8F, 20F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = SystemColors.ActiveCaption
        ClientSize = New Size(294, 599)
        Controls.Add(labMVType)
        Controls.Add(cboMVType)
        Controls.Add(labDeltaType)
        Controls.Add(cboDeltaType)
        Controls.Add(DataGridView1)
        Controls.Add(btSum)
        Controls.Add(btCloseAll)
        Controls.Add(btLoad)
        Controls.Add(PictureBox2)
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        Name = "Form1"
        Text = "Option Pricer"
        CType(DataGridView1, ComponentModel.ISupportInitialize).EndInit()
        CType(PictureBox2, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents btLoad As Button
    Friend WithEvents btCloseAll As Button
    Friend WithEvents btSum As Button
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents cboDeltaType As ComboBox
    Friend WithEvents labDeltaType As Label
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents labMVType As Label
    Friend WithEvents cboMVType As ComboBox
End Class
