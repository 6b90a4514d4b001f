<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmARES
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmARES))
        Me.grdFirmy = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtICO = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtNazev = New System.Windows.Forms.TextBox()
        Me.txtObec = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnHledat = New System.Windows.Forms.Button()
        Me.tmrStart = New System.Windows.Forms.Timer(Me.components)
        Me.Container = New System.Windows.Forms.SplitContainer()
        Me.Status = New System.Windows.Forms.StatusStrip()
        Me.tslRotace = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tslPopis = New System.Windows.Forms.ToolStripStatusLabel()
        Me.bgwSeznam = New System.ComponentModel.BackgroundWorker()
        Me.bgwDetail = New System.ComponentModel.BackgroundWorker()
        CType(Me.grdFirmy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Container, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Container.Panel1.SuspendLayout()
        Me.Container.Panel2.SuspendLayout()
        Me.Container.SuspendLayout()
        Me.Status.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdFirmy
        '
        Me.grdFirmy.AllowUserToAddRows = False
        Me.grdFirmy.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.ControlDark
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Courier New", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdFirmy.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdFirmy.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdFirmy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdFirmy.Location = New System.Drawing.Point(0, 0)
        Me.grdFirmy.Margin = New System.Windows.Forms.Padding(4)
        Me.grdFirmy.MultiSelect = False
        Me.grdFirmy.Name = "grdFirmy"
        Me.grdFirmy.ReadOnly = True
        Me.grdFirmy.RowHeadersVisible = False
        Me.grdFirmy.RowTemplate.Height = 24
        Me.grdFirmy.Size = New System.Drawing.Size(1052, 336)
        Me.grdFirmy.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "IČO"
        '
        'txtICO
        '
        Me.txtICO.Location = New System.Drawing.Point(77, 14)
        Me.txtICO.Name = "txtICO"
        Me.txtICO.Size = New System.Drawing.Size(100, 27)
        Me.txtICO.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Název"
        '
        'txtNazev
        '
        Me.txtNazev.Location = New System.Drawing.Point(77, 47)
        Me.txtNazev.Name = "txtNazev"
        Me.txtNazev.Size = New System.Drawing.Size(434, 27)
        Me.txtNazev.TabIndex = 4
        '
        'txtObec
        '
        Me.txtObec.Location = New System.Drawing.Point(609, 47)
        Me.txtObec.Name = "txtObec"
        Me.txtObec.Size = New System.Drawing.Size(434, 27)
        Me.txtObec.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(554, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 20)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Obec"
        '
        'btnHledat
        '
        Me.btnHledat.AutoSize = True
        Me.btnHledat.Location = New System.Drawing.Point(913, 12)
        Me.btnHledat.Name = "btnHledat"
        Me.btnHledat.Size = New System.Drawing.Size(130, 30)
        Me.btnHledat.TabIndex = 7
        Me.btnHledat.Text = "Vyhledat"
        Me.btnHledat.UseVisualStyleBackColor = True
        '
        'tmrStart
        '
        '
        'Container
        '
        Me.Container.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Container.Location = New System.Drawing.Point(0, 0)
        Me.Container.Name = "Container"
        Me.Container.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'Container.Panel1
        '
        Me.Container.Panel1.Controls.Add(Me.txtICO)
        Me.Container.Panel1.Controls.Add(Me.btnHledat)
        Me.Container.Panel1.Controls.Add(Me.Label1)
        Me.Container.Panel1.Controls.Add(Me.Label3)
        Me.Container.Panel1.Controls.Add(Me.Label2)
        Me.Container.Panel1.Controls.Add(Me.txtObec)
        Me.Container.Panel1.Controls.Add(Me.txtNazev)
        Me.Container.Panel1MinSize = 90
        '
        'Container.Panel2
        '
        Me.Container.Panel2.Controls.Add(Me.grdFirmy)
        Me.Container.Size = New System.Drawing.Size(1052, 433)
        Me.Container.SplitterDistance = 93
        Me.Container.TabIndex = 8
        '
        'Status
        '
        Me.Status.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tslRotace, Me.tslPopis})
        Me.Status.Location = New System.Drawing.Point(0, 408)
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(1052, 25)
        Me.Status.TabIndex = 9
        Me.Status.Text = "StatusStrip1"
        '
        'tslRotace
        '
        Me.tslRotace.AutoSize = False
        Me.tslRotace.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tslRotace.Image = My.Resources.Resources.rotace
        Me.tslRotace.Name = "tslRotace"
        Me.tslRotace.Size = New System.Drawing.Size(20, 20)
        Me.tslRotace.Visible = False
        '
        'tslPopis
        '
        Me.tslPopis.Name = "tslPopis"
        Me.tslPopis.Size = New System.Drawing.Size(153, 20)
        Me.tslPopis.Text = "Zadejte údaje o firmě"
        '
        'bgwSeznam
        '
        '
        'bgwDetail
        '
        '
        'frmARES
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1052, 433)
        Me.Controls.Add(Me.Status)
        Me.Controls.Add(Me.Container)
        Me.Font = New System.Drawing.Font("Courier New", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1070, 480)
        Me.Name = "frmARES"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ověření plátců DPH na FÚ"
        CType(Me.grdFirmy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Container.Panel1.ResumeLayout(False)
        Me.Container.Panel1.PerformLayout()
        Me.Container.Panel2.ResumeLayout(False)
        CType(Me.Container, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Container.ResumeLayout(False)
        Me.Status.ResumeLayout(False)
        Me.Status.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdFirmy As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtICO As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNazev As System.Windows.Forms.TextBox
    Friend WithEvents txtObec As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnHledat As System.Windows.Forms.Button
    Friend WithEvents tmrStart As System.Windows.Forms.Timer
    Friend WithEvents Container As System.Windows.Forms.SplitContainer
    Friend WithEvents Status As System.Windows.Forms.StatusStrip
    Friend WithEvents tslRotace As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslPopis As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents bgwSeznam As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwDetail As System.ComponentModel.BackgroundWorker

End Class
