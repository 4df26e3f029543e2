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
        Me.btnExportarImagem = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtProcurarImagens = New System.Windows.Forms.TextBox()
        Me.picImagem = New System.Windows.Forms.PictureBox()
        Me.dgvImagens = New System.Windows.Forms.DataGridView()
        Me.colFileID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colUser = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDateTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFileSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFileName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFileRaw = New System.Windows.Forms.DataGridViewImageColumn()
        Me.btnAtualizarRegistro = New System.Windows.Forms.Button()
        Me.btnLogout = New System.Windows.Forms.Button()
        Me.btnDeletarImagem = New System.Windows.Forms.Button()
        Me.btnNovaImagem = New System.Windows.Forms.Button()
        Me.txtDataHora = New System.Windows.Forms.TextBox()
        Me.txtDescricao = New System.Windows.Forms.TextBox()
        Me.txtTamanhoArquivo = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtNomeArquivo = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtUsuario = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ofd1 = New System.Windows.Forms.OpenFileDialog()
        Me.sfd1 = New System.Windows.Forms.SaveFileDialog()
        Me.cboAlbumAtual = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnNovoAlbum = New System.Windows.Forms.Button()
        Me.txtNomeAlbum = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cboImagens = New System.Windows.Forms.ComboBox()
        CType(Me.picImagem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvImagens, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnExportarImagem
        '
        Me.btnExportarImagem.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExportarImagem.Location = New System.Drawing.Point(1217, 122)
        Me.btnExportarImagem.Name = "btnExportarImagem"
        Me.btnExportarImagem.Size = New System.Drawing.Size(146, 38)
        Me.btnExportarImagem.TabIndex = 6
        Me.btnExportarImagem.Text = "Exportar Imagem"
        Me.btnExportarImagem.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(908, 176)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(122, 17)
        Me.Label8.TabIndex = 45
        Me.Label8.Text = "Procurar Imagens : "
        '
        'txtProcurarImagens
        '
        Me.txtProcurarImagens.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProcurarImagens.Location = New System.Drawing.Point(910, 196)
        Me.txtProcurarImagens.Name = "txtProcurarImagens"
        Me.txtProcurarImagens.Size = New System.Drawing.Size(453, 23)
        Me.txtProcurarImagens.TabIndex = 44
        '
        'picImagem
        '
        Me.picImagem.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.picImagem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picImagem.Location = New System.Drawing.Point(910, 225)
        Me.picImagem.Name = "picImagem"
        Me.picImagem.Size = New System.Drawing.Size(453, 494)
        Me.picImagem.TabIndex = 43
        Me.picImagem.TabStop = False
        '
        'dgvImagens
        '
        Me.dgvImagens.AllowUserToAddRows = False
        Me.dgvImagens.AllowUserToDeleteRows = False
        Me.dgvImagens.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.dgvImagens.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvImagens.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colFileID, Me.colUser, Me.colDescription, Me.colDateTime, Me.colFileSize, Me.colFileName, Me.colFileRaw})
        Me.dgvImagens.Location = New System.Drawing.Point(22, 225)
        Me.dgvImagens.Name = "dgvImagens"
        Me.dgvImagens.ReadOnly = True
        Me.dgvImagens.RowTemplate.Height = 28
        Me.dgvImagens.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvImagens.Size = New System.Drawing.Size(859, 494)
        Me.dgvImagens.TabIndex = 42
        Me.dgvImagens.TabStop = False
        '
        'colFileID
        '
        Me.colFileID.DataPropertyName = "FileID"
        Me.colFileID.HeaderText = "FileID"
        Me.colFileID.Name = "colFileID"
        '
        'colUser
        '
        Me.colUser.DataPropertyName = "User"
        Me.colUser.HeaderText = "User"
        Me.colUser.Name = "colUser"
        '
        'colDescription
        '
        Me.colDescription.DataPropertyName = "Description"
        Me.colDescription.HeaderText = "Description"
        Me.colDescription.Name = "colDescription"
        '
        'colDateTime
        '
        Me.colDateTime.DataPropertyName = "DateTime"
        Me.colDateTime.HeaderText = "DateTime"
        Me.colDateTime.Name = "colDateTime"
        '
        'colFileSize
        '
        Me.colFileSize.DataPropertyName = "FileSize"
        Me.colFileSize.HeaderText = "FileSize"
        Me.colFileSize.Name = "colFileSize"
        '
        'colFileName
        '
        Me.colFileName.DataPropertyName = "FileName"
        Me.colFileName.HeaderText = "FileName"
        Me.colFileName.Name = "colFileName"
        '
        'colFileRaw
        '
        Me.colFileRaw.DataPropertyName = "FileRaw"
        Me.colFileRaw.HeaderText = "FileRaw"
        Me.colFileRaw.Name = "colFileRaw"
        '
        'btnAtualizarRegistro
        '
        Me.btnAtualizarRegistro.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAtualizarRegistro.Location = New System.Drawing.Point(582, 126)
        Me.btnAtualizarRegistro.Name = "btnAtualizarRegistro"
        Me.btnAtualizarRegistro.Size = New System.Drawing.Size(151, 38)
        Me.btnAtualizarRegistro.TabIndex = 2
        Me.btnAtualizarRegistro.Text = "Atualizar Registro"
        Me.btnAtualizarRegistro.UseVisualStyleBackColor = True
        '
        'btnLogout
        '
        Me.btnLogout.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLogout.Location = New System.Drawing.Point(784, 126)
        Me.btnLogout.Name = "btnLogout"
        Me.btnLogout.Size = New System.Drawing.Size(97, 38)
        Me.btnLogout.TabIndex = 4
        Me.btnLogout.Text = "Logout"
        Me.btnLogout.UseVisualStyleBackColor = True
        '
        'btnDeletarImagem
        '
        Me.btnDeletarImagem.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeletarImagem.Location = New System.Drawing.Point(1073, 122)
        Me.btnDeletarImagem.Name = "btnDeletarImagem"
        Me.btnDeletarImagem.Size = New System.Drawing.Size(128, 38)
        Me.btnDeletarImagem.TabIndex = 3
        Me.btnDeletarImagem.Text = "Deletar Imagem"
        Me.btnDeletarImagem.UseVisualStyleBackColor = True
        '
        'btnNovaImagem
        '
        Me.btnNovaImagem.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNovaImagem.Location = New System.Drawing.Point(911, 122)
        Me.btnNovaImagem.Name = "btnNovaImagem"
        Me.btnNovaImagem.Size = New System.Drawing.Size(146, 38)
        Me.btnNovaImagem.TabIndex = 5
        Me.btnNovaImagem.Text = "Nova Imagem"
        Me.btnNovaImagem.UseVisualStyleBackColor = True
        '
        'txtDataHora
        '
        Me.txtDataHora.Enabled = False
        Me.txtDataHora.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataHora.Location = New System.Drawing.Point(116, 177)
        Me.txtDataHora.Name = "txtDataHora"
        Me.txtDataHora.Size = New System.Drawing.Size(136, 21)
        Me.txtDataHora.TabIndex = 37
        Me.txtDataHora.TabStop = False
        '
        'txtDescricao
        '
        Me.txtDescricao.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescricao.Location = New System.Drawing.Point(116, 143)
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Size = New System.Drawing.Size(428, 21)
        Me.txtDescricao.TabIndex = 1
        '
        'txtTamanhoArquivo
        '
        Me.txtTamanhoArquivo.Enabled = False
        Me.txtTamanhoArquivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTamanhoArquivo.Location = New System.Drawing.Point(443, 176)
        Me.txtTamanhoArquivo.Name = "txtTamanhoArquivo"
        Me.txtTamanhoArquivo.Size = New System.Drawing.Size(101, 21)
        Me.txtTamanhoArquivo.TabIndex = 35
        Me.txtTamanhoArquivo.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(346, 179)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(91, 17)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "Tam. Arquivo :"
        '
        'txtNomeArquivo
        '
        Me.txtNomeArquivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeArquivo.Location = New System.Drawing.Point(116, 109)
        Me.txtNomeArquivo.Name = "txtNomeArquivo"
        Me.txtNomeArquivo.Size = New System.Drawing.Size(428, 21)
        Me.txtNomeArquivo.TabIndex = 33
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(39, 109)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 17)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "Arquivo :"
        '
        'txtUsuario
        '
        Me.txtUsuario.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUsuario.Location = New System.Drawing.Point(116, 75)
        Me.txtUsuario.Name = "txtUsuario"
        Me.txtUsuario.Size = New System.Drawing.Size(136, 21)
        Me.txtUsuario.TabIndex = 31
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(38, 177)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 17)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "Data/Hora :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(39, 143)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 17)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "Descrição :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(39, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 17)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "Usuário :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(174, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(117, 17)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "GridID: 000 de 000"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(29, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 17)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "RegID: 000 de 000"
        '
        'ofd1
        '
        Me.ofd1.FileName = "OpenFileDialog1"
        '
        'cboAlbumAtual
        '
        Me.cboAlbumAtual.FormattingEnabled = True
        Me.cboAlbumAtual.Location = New System.Drawing.Point(582, 46)
        Me.cboAlbumAtual.Name = "cboAlbumAtual"
        Me.cboAlbumAtual.Size = New System.Drawing.Size(299, 28)
        Me.cboAlbumAtual.TabIndex = 47
        Me.cboAlbumAtual.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(472, 51)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(85, 17)
        Me.Label9.TabIndex = 48
        Me.Label9.Text = "Álbum Atual :"
        '
        'btnNovoAlbum
        '
        Me.btnNovoAlbum.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNovoAlbum.Location = New System.Drawing.Point(1025, 58)
        Me.btnNovoAlbum.Name = "btnNovoAlbum"
        Me.btnNovoAlbum.Size = New System.Drawing.Size(338, 30)
        Me.btnNovoAlbum.TabIndex = 49
        Me.btnNovoAlbum.Text = "Novo Álbum"
        Me.btnNovoAlbum.UseVisualStyleBackColor = True
        '
        'txtNomeAlbum
        '
        Me.txtNomeAlbum.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeAlbum.Location = New System.Drawing.Point(1025, 28)
        Me.txtNomeAlbum.Name = "txtNomeAlbum"
        Me.txtNomeAlbum.Size = New System.Drawing.Size(338, 23)
        Me.txtNomeAlbum.TabIndex = 50
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(907, 34)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(112, 17)
        Me.Label10.TabIndex = 51
        Me.Label10.Text = "Nome do Álbum :"
        '
        'cboImagens
        '
        Me.cboImagens.FormattingEnabled = True
        Me.cboImagens.Location = New System.Drawing.Point(582, 178)
        Me.cboImagens.Name = "cboImagens"
        Me.cboImagens.Size = New System.Drawing.Size(299, 28)
        Me.cboImagens.TabIndex = 7
        Me.cboImagens.TabStop = False
        Me.cboImagens.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1379, 738)
        Me.Controls.Add(Me.cboImagens)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtNomeAlbum)
        Me.Controls.Add(Me.btnNovoAlbum)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cboAlbumAtual)
        Me.Controls.Add(Me.btnExportarImagem)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtProcurarImagens)
        Me.Controls.Add(Me.picImagem)
        Me.Controls.Add(Me.dgvImagens)
        Me.Controls.Add(Me.btnAtualizarRegistro)
        Me.Controls.Add(Me.btnLogout)
        Me.Controls.Add(Me.btnDeletarImagem)
        Me.Controls.Add(Me.btnNovaImagem)
        Me.Controls.Add(Me.txtDataHora)
        Me.Controls.Add(Me.txtDescricao)
        Me.Controls.Add(Me.txtTamanhoArquivo)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtNomeArquivo)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtUsuario)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tratamento de Imagens"
        CType(Me.picImagem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvImagens, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnExportarImagem As Button
    Friend WithEvents Label8 As Label
    Friend WithEvents txtProcurarImagens As TextBox
    Friend WithEvents picImagem As PictureBox
    Friend WithEvents dgvImagens As DataGridView
    Friend WithEvents btnAtualizarRegistro As Button
    Friend WithEvents btnLogout As Button
    Friend WithEvents btnDeletarImagem As Button
    Friend WithEvents btnNovaImagem As Button
    Friend WithEvents txtDataHora As TextBox
    Friend WithEvents txtDescricao As TextBox
    Friend WithEvents txtTamanhoArquivo As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtNomeArquivo As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtUsuario As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents ofd1 As OpenFileDialog
    Friend WithEvents sfd1 As SaveFileDialog
    Friend WithEvents cboAlbumAtual As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents btnNovoAlbum As Button
    Friend WithEvents txtNomeAlbum As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents cboImagens As ComboBox
    Friend WithEvents colFileID As DataGridViewTextBoxColumn
    Friend WithEvents colUser As DataGridViewTextBoxColumn
    Friend WithEvents colDescription As DataGridViewTextBoxColumn
    Friend WithEvents colDateTime As DataGridViewTextBoxColumn
    Friend WithEvents colFileSize As DataGridViewTextBoxColumn
    Friend WithEvents colFileName As DataGridViewTextBoxColumn
    Friend WithEvents colFileRaw As DataGridViewImageColumn
End Class
