<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form4))
        Me.RedemptionForm1 = New SolreLio.RedemptionForm()
        Me.RedemptionLabel4 = New SolreLio.RedemptionLabel()
        Me.RedemptionLabel3 = New SolreLio.RedemptionLabel()
        Me.RedemptionLabel2 = New SolreLio.RedemptionLabel()
        Me.RedemptionButton3 = New SolreLio.RedemptionButton()
        Me.RedemptionButton2 = New SolreLio.RedemptionButton()
        Me.RedemptionButton1 = New SolreLio.RedemptionButton()
        Me.RedemptionLabel1 = New SolreLio.RedemptionLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.RedemptionLabel5 = New SolreLio.RedemptionLabel()
        Me.RedemptionTextBox1 = New SolreLio.RedemptionTextBox()
        Me.RedemptionListBox1 = New SolreLio.RedemptionListBox()
        Me.RedemptionForm1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RedemptionForm1
        '
        Me.RedemptionForm1.BackgroundNoise = True
        Me.RedemptionForm1.Controls.Add(Me.RedemptionListBox1)
        Me.RedemptionForm1.Controls.Add(Me.RedemptionTextBox1)
        Me.RedemptionForm1.Controls.Add(Me.RedemptionLabel5)
        Me.RedemptionForm1.Controls.Add(Me.RedemptionLabel4)
        Me.RedemptionForm1.Controls.Add(Me.RedemptionLabel3)
        Me.RedemptionForm1.Controls.Add(Me.RedemptionLabel2)
        Me.RedemptionForm1.Controls.Add(Me.RedemptionButton3)
        Me.RedemptionForm1.Controls.Add(Me.RedemptionButton2)
        Me.RedemptionForm1.Controls.Add(Me.RedemptionButton1)
        Me.RedemptionForm1.Controls.Add(Me.RedemptionLabel1)
        Me.RedemptionForm1.Controls.Add(Me.PictureBox1)
        Me.RedemptionForm1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RedemptionForm1.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.RedemptionForm1.Location = New System.Drawing.Point(0, 0)
        Me.RedemptionForm1.Name = "RedemptionForm1"
        Me.RedemptionForm1.Size = New System.Drawing.Size(649, 375)
        Me.RedemptionForm1.TabIndex = 0
        Me.RedemptionForm1.Text = "AlvaTia Client"
        '
        'RedemptionLabel4
        '
        Me.RedemptionLabel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.RedemptionLabel4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RedemptionLabel4.ForeColor = System.Drawing.Color.White
        Me.RedemptionLabel4.Location = New System.Drawing.Point(517, 137)
        Me.RedemptionLabel4.Name = "RedemptionLabel4"
        Me.RedemptionLabel4.Size = New System.Drawing.Size(120, 23)
        Me.RedemptionLabel4.TabIndex = 7
        Me.RedemptionLabel4.Text = "Calculate profit"
        '
        'RedemptionLabel3
        '
        Me.RedemptionLabel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.RedemptionLabel3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RedemptionLabel3.ForeColor = System.Drawing.Color.White
        Me.RedemptionLabel3.Location = New System.Drawing.Point(258, 137)
        Me.RedemptionLabel3.Name = "RedemptionLabel3"
        Me.RedemptionLabel3.Size = New System.Drawing.Size(120, 23)
        Me.RedemptionLabel3.TabIndex = 6
        Me.RedemptionLabel3.Text = "Calculate profit"
        '
        'RedemptionLabel2
        '
        Me.RedemptionLabel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.RedemptionLabel2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RedemptionLabel2.ForeColor = System.Drawing.Color.White
        Me.RedemptionLabel2.Location = New System.Drawing.Point(12, 137)
        Me.RedemptionLabel2.Name = "RedemptionLabel2"
        Me.RedemptionLabel2.Size = New System.Drawing.Size(120, 23)
        Me.RedemptionLabel2.TabIndex = 5
        Me.RedemptionLabel2.Text = "Calculate profit"
        '
        'RedemptionButton3
        '
        Me.RedemptionButton3.BackColor = System.Drawing.Color.Transparent
        Me.RedemptionButton3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RedemptionButton3.Location = New System.Drawing.Point(517, 102)
        Me.RedemptionButton3.Name = "RedemptionButton3"
        Me.RedemptionButton3.Size = New System.Drawing.Size(120, 38)
        Me.RedemptionButton3.TabIndex = 4
        Me.RedemptionButton3.Text = "Antminer R4"
        Me.RedemptionButton3.TextAlign = SolreLio.RedemptionButton.HorizontalAlignment.Center
        '
        'RedemptionButton2
        '
        Me.RedemptionButton2.BackColor = System.Drawing.Color.Transparent
        Me.RedemptionButton2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RedemptionButton2.Location = New System.Drawing.Point(258, 102)
        Me.RedemptionButton2.Name = "RedemptionButton2"
        Me.RedemptionButton2.Size = New System.Drawing.Size(120, 38)
        Me.RedemptionButton2.TabIndex = 3
        Me.RedemptionButton2.Text = "Antminer S9"
        Me.RedemptionButton2.TextAlign = SolreLio.RedemptionButton.HorizontalAlignment.Center
        '
        'RedemptionButton1
        '
        Me.RedemptionButton1.BackColor = System.Drawing.Color.Transparent
        Me.RedemptionButton1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RedemptionButton1.Location = New System.Drawing.Point(12, 102)
        Me.RedemptionButton1.Name = "RedemptionButton1"
        Me.RedemptionButton1.Size = New System.Drawing.Size(120, 38)
        Me.RedemptionButton1.TabIndex = 2
        Me.RedemptionButton1.Text = "DragonMint T1 Miner"
        Me.RedemptionButton1.TextAlign = SolreLio.RedemptionButton.HorizontalAlignment.Center
        '
        'RedemptionLabel1
        '
        Me.RedemptionLabel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.RedemptionLabel1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RedemptionLabel1.ForeColor = System.Drawing.Color.White
        Me.RedemptionLabel1.Location = New System.Drawing.Point(12, 58)
        Me.RedemptionLabel1.Name = "RedemptionLabel1"
        Me.RedemptionLabel1.Size = New System.Drawing.Size(625, 38)
        Me.RedemptionLabel1.TabIndex = 1
        Me.RedemptionLabel1.Text = "Select RigMining:"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(3, 30)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(643, 342)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'RedemptionLabel5
        '
        Me.RedemptionLabel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.RedemptionLabel5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RedemptionLabel5.ForeColor = System.Drawing.Color.White
        Me.RedemptionLabel5.Location = New System.Drawing.Point(12, 306)
        Me.RedemptionLabel5.Name = "RedemptionLabel5"
        Me.RedemptionLabel5.Size = New System.Drawing.Size(155, 23)
        Me.RedemptionLabel5.TabIndex = 8
        Me.RedemptionLabel5.Text = "Token to access:"
        '
        'RedemptionTextBox1
        '
        Me.RedemptionTextBox1.BackColor = System.Drawing.Color.Transparent
        Me.RedemptionTextBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RedemptionTextBox1.ForeColor = System.Drawing.Color.White
        Me.RedemptionTextBox1.Location = New System.Drawing.Point(173, 306)
        Me.RedemptionTextBox1.MaxLength = 32767
        Me.RedemptionTextBox1.MultiLine = False
        Me.RedemptionTextBox1.Name = "RedemptionTextBox1"
        Me.RedemptionTextBox1.Size = New System.Drawing.Size(135, 24)
        Me.RedemptionTextBox1.TabIndex = 9
        Me.RedemptionTextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.RedemptionTextBox1.UseSystemPasswordChar = True
        '
        'RedemptionListBox1
        '
        Me.RedemptionListBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.RedemptionListBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RedemptionListBox1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.RedemptionListBox1.ForeColor = System.Drawing.Color.White
        Me.RedemptionListBox1.FormattingEnabled = True
        Me.RedemptionListBox1.Items.AddRange(New Object() {"adress", "docs", "librarykeys", "miner", "fffbtc", "belnovex", "connect", "aspx", "privatekey", "publickey", "buykey", "key", "connect", "connectonline", "connectoffline", "dragonmint_files", "exe", "btC", "btC"})
        Me.RedemptionListBox1.Location = New System.Drawing.Point(12, 179)
        Me.RedemptionListBox1.Name = "RedemptionListBox1"
        Me.RedemptionListBox1.Size = New System.Drawing.Size(625, 91)
        Me.RedemptionListBox1.TabIndex = 10
        '
        'Form4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(649, 375)
        Me.ControlBox = False
        Me.Controls.Add(Me.RedemptionForm1)
        Me.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.Name = "Form4"
        Me.Text = "BelnoVex Client"
        Me.TransparencyKey = System.Drawing.Color.Fuchsia
        Me.RedemptionForm1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RedemptionForm1 As SolreLio.RedemptionForm
    Friend WithEvents RedemptionLabel1 As SolreLio.RedemptionLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents RedemptionButton3 As SolreLio.RedemptionButton
    Friend WithEvents RedemptionButton2 As SolreLio.RedemptionButton
    Friend WithEvents RedemptionButton1 As SolreLio.RedemptionButton
    Friend WithEvents RedemptionLabel4 As SolreLio.RedemptionLabel
    Friend WithEvents RedemptionLabel3 As SolreLio.RedemptionLabel
    Friend WithEvents RedemptionLabel2 As SolreLio.RedemptionLabel
    Friend WithEvents RedemptionTextBox1 As SolreLio.RedemptionTextBox
    Friend WithEvents RedemptionLabel5 As SolreLio.RedemptionLabel
    Friend WithEvents RedemptionListBox1 As SolreLio.RedemptionListBox
End Class
