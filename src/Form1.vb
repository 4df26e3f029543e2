' Stores JPEG images as BLOBs in a SQLite file and groups them into albums, where the albums table
' maps each album name to its own image table. The current image table's name, kept in nomeTabela,
' is used by every image query: load, insert, update, delete and export. Load reads the album list
' into two parallel combo boxes and then fills the shared DataTable ct from the current table for
' the grid. Each handler that changes data opens a fresh connection, runs its command and calls
' CarregaGrid to reload. Entering a grid row copies its fields into the text boxes and stores its
' FileID in GridRegistro, which the update, delete and export handlers then target.
Imports System
Imports System.IO
Imports System.Data.SQLite

Public Class Form1

    ''' <summary>
    ''' Each database method creates a new connection here and disposes it in its Finally block, so
    ''' no connection stays open between calls.
    ''' </summary>
    Dim mySQLConn As SQLiteConnection
    ''' <summary>
    ''' Some methods create a new command here, while others reuse the last one created and only
    ''' change its connection and text.
    ''' </summary>
    Dim cmd As SQLiteCommand

    ''' <summary>
    ''' Holds the rows of the current image table; CarregaGrid empties and refills it, and the
    ''' search box builds filtered views over it.
    ''' </summary>
    Dim ct As New DataTable
    Dim AlterarDados As Boolean = False
    ''' <summary>
    ''' Set to True around each grid reload and back to False afterwards.
    ''' </summary>
    Dim Ocupado As Boolean = False
    ''' <summary>
    ''' FileID of the row last entered in the grid; it stays 0 until a cell is entered.
    ''' </summary>
    Dim GridRegistro As Integer
    ''' <summary>
    ''' A relative path, so the database file is looked up in the process's current directory.
    ''' </summary>
    Dim nomeBD As String = "ImagensDB.db3"
    Dim nomeTabela As String
    ''' <summary>
    ''' True only until the first cboAlbumAtual change, which Load triggers; that first change then
    ''' skips reloading because Load has already filled the grid.
    ''' </summary>
    Dim iniciar As Boolean = True

    ''' <summary>
    ''' GetAlbums must run before CarregaGrid, because it sets nomeTabela, which the SELECT is built
    ''' from.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Ocupado = True
        GetAlbums()
        Me.Size = New Size(1395, 777)
        Me.CenterToScreen()
        CarregaGrid()
        ' This raises SelectedIndexChanged, which syncs cboImagens to index 0 but does not reload,
        ' since iniciar is still True.
        cboAlbumAtual.SelectedIndex = 0
        Ocupado = False
    End Sub


    ''' <summary>
    ''' Empties ct, fills it with every row of nomeTabela through an adapter, and binds it to the
    ''' grid via a BindingSource with fixed 100-pixel rows; any error is shown in a message box.
    ''' </summary>
    Private Sub CarregaGrid()
        ' Fill adds to the rows already present, so the previous album's rows are removed first.
        ct.Clear()
        dgvImagens.DataSource = Nothing

        dgvImagens.DefaultCellStyle.SelectionBackColor = Color.Yellow
        dgvImagens.DefaultCellStyle.SelectionForeColor = Color.Black

        '' Chamada a Base de Dados SQLite
        mySQLConn = New SQLiteConnection()
        mySQLConn.ConnectionString = "Data Source=" & nomeBD
        Dim myAdapter = New SQLiteDataAdapter()
        Dim myBindingSource = New BindingSource()

        Try
            mySQLConn.Open()

            '' Cria o Comando do SQL SELECT
            Dim strSQLQuery As String = "SELECT * FROM " & nomeTabela
            cmd = New SQLiteCommand(strSQLQuery, mySQLConn)
            myAdapter.SelectCommand = cmd
            ' Columns arrive in table order (FileID, User, Description, DateTime, FileSize,
            ' FileName, FileRaw), which are the indices 0 to 6 that the other handlers read.
            myAdapter.Fill(ct)
            myBindingSource.DataSource = ct
            dgvImagens.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            dgvImagens.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            dgvImagens.RowTemplate.Height = 100
            dgvImagens.DataSource = myBindingSource

            ' Fill accepts its rows by default, so no changes are pending and nothing is written
            ' back here.
            myAdapter.Update(ct)
            mySQLConn.Close()
            ' Column 6 is FileRaw, the seventh column in the CREATE TABLE order. The designer
            ' declares it as an image column, which is why this cast works.
            DirectCast(dgvImagens.Columns(6), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
            dgvImagens.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            mySQLConn.Dispose()
        End Try
    End Sub


    ''' <summary>
    ''' Shows the clicked row's FileRaw bytes as the picture box background.
    ''' </summary>
    Private Sub dgvImagens_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvImagens.CellContentClick
        Dim Current_Line As Integer
        Dim myBytes() As Byte
        Current_Line = e.RowIndex

        ' A click on the header row gives index -1, so it falls back to the first row.
        If Current_Line < 0 Then
            Current_Line = 0
        End If

        myBytes = DirectCast(dgvImagens.Item(6, Current_Line).Value, Byte())
        ' The stream is not closed, because GDI+ needs the source stream to stay open for as long
        ' as the image created from it is in use.
        Dim MyMemoryStream As New MemoryStream(myBytes)

        picImagem.BackgroundImage = Image.FromStream(MyMemoryStream)
        picImagem.BackgroundImageLayout = ImageLayout.Stretch
    End Sub


    ''' <summary>
    ''' Runs whenever a cell gains focus, including after the grid is rebound; it reads CurrentRow
    ''' rather than e.RowIndex. For example, the third of 12 rows with FileID 27 shows "GridID: 0003
    ''' de 0012" and "RegID: 0027".
    ''' </summary>
    Private Sub dgvImagens_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgvImagens.CellEnter
        Dim CurrentLine As Integer
        Dim nID As Integer
        Dim nTotal As Integer
        Dim myBytes() As Byte


        Me.Ocupado = True

        CurrentLine = dgvImagens.CurrentRow.Index
        nID = dgvImagens.Item(0, CurrentLine).Value
        ' This counts the rows in ct, not the rows visible under a search filter.
        nTotal = ct.Rows.Count

        Label2.Text = "GridID: " & Format(CurrentLine + 1, "0000") & " de " & Format(nTotal, "0000")
        Label1.Text = "RegID: " & Format(nID, "0000")
        txtUsuario.Text = dgvImagens.Item(1, CurrentLine).Value
        txtNomeArquivo.Text = dgvImagens.Item(5, CurrentLine).Value
        txtTamanhoArquivo.Text = dgvImagens.Item(4, CurrentLine).Value
        txtDescricao.Text = dgvImagens.Item(2, CurrentLine).Value
        txtDataHora.Text = dgvImagens.Item(3, CurrentLine).Value

        ' Moves the caret to the end of the text without selecting anything.
        txtNomeArquivo.Select(txtNomeArquivo.Text.Length, 0)

        myBytes = DirectCast(dgvImagens.Item(6, CurrentLine).Value, Byte())
        Dim MyMemoryStream As New MemoryStream(myBytes)

        picImagem.BackgroundImage = Image.FromStream(MyMemoryStream)
        picImagem.BackgroundImageLayout = ImageLayout.Stretch
        ' Stored for later use in the update, delete and export WHERE clauses.
        GridRegistro = dgvImagens.Item(0, CurrentLine).Value

        Me.Ocupado = False

    End Sub


    ''' <summary>
    ''' Reads the chosen JPEG whole into memory, then inserts a row with placeholder user and
    ''' description, today's short date, the size in bytes as text, the bare file name and the bytes
    ''' as a BLOB.
    ''' </summary>
    Private Sub btnNovaImagem_Click(sender As Object, e As EventArgs) Handles btnNovaImagem.Click
        Dim LoadFileName As String
        LoadFileName = carregaArquivoJPEG()

        ' The dialog returns Nothing on cancel, and in VB Nothing compares equal to "", so a
        ' cancel exits here.
        If LoadFileName = "" Then Exit Sub
        '' Chamada a Base de Dados SQLite
        mySQLConn = New SQLiteConnection()
        mySQLConn.ConnectionString = "Data Source=" & nomeBD

        Try
            Dim ImageFileName As String = LoadFileName
            Dim ImageFileStream As New FileStream(ImageFileName, FileMode.Open, FileAccess.Read)
            ' Length is a Long and is narrowed to Integer here.
            Dim intFileLen As Integer = ImageFileStream.Length
            ' VB arrays are declared by upper bound, so a 5000-byte file gives indices 0 to 4999.
            Dim MyBytes(intFileLen - 1) As Byte
            ImageFileStream.Read(MyBytes, 0, intFileLen)
            ImageFileStream.Close()
            ' Keeps only the part after the last backslash: "C:\fotos\a.jpg" becomes "a.jpg".
            ImageFileName = LoadFileName.Substring(LoadFileName.LastIndexOf("\") + 1)

            mySQLConn.Open()

            '' Cria o Comando do SQL INSERT INTO 
            Dim strSQLQuery As String = "INSERT INTO " & nomeTabela & " Values(NULL, @Usuario, @Descricao, @Data, @TamanhoArquivo, @NomeArquivo, @Imagem)"
            ' The VALUES list is positional, so it must follow the CREATE TABLE column order;
            ' passing NULL for FileID lets AUTOINCREMENT assign the key.
            cmd.Connection = mySQLConn
            cmd.CommandText = strSQLQuery
            cmd.Parameters.AddWithValue("@Usuario", "Username")
            cmd.Parameters.AddWithValue("@Descricao", "Descrição da Imagem")
            cmd.Parameters.AddWithValue("@Data", Now.Date.ToShortDateString)
            cmd.Parameters.AddWithValue("@TamanhoArquivo", intFileLen.ToString)
            cmd.Parameters.AddWithValue("@NomeArquivo", ImageFileName)
            cmd.Parameters.AddWithValue("@Imagem", MyBytes)
            cmd.ExecuteNonQuery()
            mySQLConn.Close()
            MsgBox("Arquivo imagem salvo como BLOB")

            Ocupado = True
            CarregaGrid()
            Ocupado = False

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            mySQLConn.Dispose()
        End Try

    End Sub


    ''' <summary>
    ''' Looks up the row for GridRegistro and writes FileSize bytes of its FileRaw to the chosen
    ''' file, taking the size from the text box rather than from the BLOB itself.
    ''' </summary>
    Private Sub btnExportarImagem_Click(sender As Object, e As EventArgs) Handles btnExportarImagem.Click
        Dim SaveFileName As String
        SaveFileName = SalvaArquivoJPEG()

        If SaveFileName = "" Then Exit Sub
        '' Chamada a Base de Dados SQLite
        mySQLConn = New SQLiteConnection()
        mySQLConn.ConnectionString = "Data Source=" & nomeBD
        Dim sdr As SQLiteDataReader = Nothing

        Try
            mySQLConn.Open()
            '' Cria o Comando do SQL SELECT
            Dim strSQLQuery As String = "SELECT * FROM " & nomeTabela & " WHERE (FileID = '" & GridRegistro.ToString & "')"
            ' FileID is compared with a quoted value, but SQLite applies the INTEGER column's
            ' affinity to the text, so '27' matches 27.
            cmd.Connection = mySQLConn
            cmd.CommandText = strSQLQuery

            sdr = cmd.ExecuteReader()
            sdr.Read()
            ' Val returns 0 for text that is not numeric, and in that case zero bytes are copied
            ' and written.
            Dim FileSize As Integer = Val(txtTamanhoArquivo.Text)

            Dim rawData(FileSize) As Byte
            sdr.GetBytes(sdr.GetOrdinal("FileRaw"), 0, rawData, 0, FileSize)
            Dim fs As New FileStream(SaveFileName, FileMode.Create, FileAccess.Write)
            fs.Write(rawData, 0, FileSize)
            fs.Close()
            sdr.Close()
            mySQLConn.Close()
            MsgBox("Arquivo salvo com sucesso...")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs again after a normal close, and closing a reader that is already closed has no
            ' effect.
            If sdr IsNot Nothing Then sdr.Close()
            mySQLConn.Dispose()
        End Try
    End Sub


    ''' <summary>
    ''' Deletes the row GridRegistro and reloads the grid.
    ''' </summary>
    Private Sub btnDeletarImagem_Click(sender As Object, e As EventArgs) Handles btnDeletarImagem.Click
        mySQLConn = New SQLiteConnection()
        mySQLConn.ConnectionString = "Data Source=" & nomeBD

        Try
            mySQLConn.Open()
            Dim strSQLQuery As String = "DELETE FROM " & nomeTabela & " WHERE FileID = '" & GridRegistro.ToString & "'"

            cmd = New SQLiteCommand(strSQLQuery, mySQLConn)
            ' The DELETE runs when the reader is created, so the reader is closed at once.
            Dim sdr As SQLiteDataReader = cmd.ExecuteReader()
            sdr.Close()
            MsgBox("Imagem Deletada com sucesso...")
            mySQLConn.Close()
            Ocupado = True
            CarregaGrid()
            Ocupado = False

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            mySQLConn.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' ExitThread ends the message loop on this thread once the user confirms.
    ''' </summary>
    Private Sub btnLogout_Click(sender As Object, e As EventArgs) Handles btnLogout.Click
        If MessageBox.Show("Deseja Encerrar o programa?", "Encerrar", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Application.ExitThread()
        End If
    End Sub

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If MessageBox.Show("Deseja Encerrar o programa?", "Encerrar", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Application.ExitThread()
        Else
            ' Answering No cancels the close, so the form stays open.
            e.Cancel = True
        End If
    End Sub


    ''' <summary>
    ''' Writes the text box values back into row GridRegistro as text; FileRaw is left unchanged.
    ''' </summary>
    Private Sub btnAtualizarRegistro_Click(sender As Object, e As EventArgs) Handles btnAtualizarRegistro.Click
        ' Chamada a Base de Dados SQLite
        mySQLConn = New SQLiteConnection()
        mySQLConn.ConnectionString = "Data Source=" & nomeBD

        Try
            mySQLConn.Open()
            '' Cria o Comando do SQL UPDATE
            Dim strSQLQuery As String = "UPDATE " & nomeTabela & " SET User=@Usuario" &
                ",Description=@Descricao,DateTime=@Data,FileSize=@TamanhoArquivo" &
                ",FileName=@NomeArquivo WHERE FileID = '" & GridRegistro.ToString & "'"

            cmd = New SQLiteCommand(strSQLQuery, mySQLConn)
            cmd.Parameters.AddWithValue("@Usuario", txtUsuario.Text)
            cmd.Parameters.AddWithValue("@Descricao", txtDescricao.Text)
            cmd.Parameters.AddWithValue("@Data", txtDataHora.Text)
            cmd.Parameters.AddWithValue("@TamanhoArquivo", txtTamanhoArquivo.Text)
            cmd.Parameters.AddWithValue("@NomeArquivo", txtNomeArquivo.Text)
            Dim sdr As SQLiteDataReader = cmd.ExecuteReader()
            sdr.Close()
            mySQLConn.Close()
            MsgBox("Dados Atualizados com sucesso...")
            Ocupado = True
            CarregaGrid()
            Ocupado = False

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            mySQLConn.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Rebinds the grid to a filtered view of ct; for example, typing "praia" gives "Description
    ''' LIKE '%praia%'", and typing O'Brien becomes O''Brien so the expression still parses.
    ''' </summary>
    Private Sub txtProcurarImagens_TextChanged(sender As Object, e As EventArgs) Handles txtProcurarImagens.TextChanged
        Dim dv As New DataView(ct)
        dv.RowFilter = String.Format("Description LIKE '%{0}%'", txtProcurarImagens.Text.Replace("'", "''"))

        dgvImagens.DataSource = dv
    End Sub


    ''' <summary>
    ''' Returns the chosen path, or Nothing if the dialog is cancelled.
    ''' </summary>
    Private Function carregaArquivoJPEG() As String
        Dim openFileDialog1 As New OpenFileDialog()

        openFileDialog1.Filter = "JPEG Files|*.jpg"
        openFileDialog1.Title = "Selecione um arquivo do tipo JPEG"

        ' Show the Dialog.  
        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            Return openFileDialog1.FileName
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Returns the chosen save path, or Nothing if the dialog is cancelled.
    ''' </summary>
    Private Function SalvaArquivoJPEG() As String
        Dim SaveFileDialog1 As New SaveFileDialog()

        SaveFileDialog1.Filter = "JPEG Files|*.jpg"
        SaveFileDialog1.Title = "Selecione um arquivo do tipo JPEG"

        ' Show the Dialog.  
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Return SaveFileDialog1.FileName
        Else
            Return Nothing
        End If
    End Function

#Region "Álbum - Table"

    ''' <summary>
    ''' Adds each album's name to cboAlbumAtual and its table name to cboImagens at the same index,
    ''' so index i in one list maps to index i in the other.
    ''' </summary>
    Private Sub GetAlbums()
        '' Chamada a Base de Dados SQLite
        mySQLConn = New SQLiteConnection()
        mySQLConn.ConnectionString = "Data Source=" & nomeBD
        Try
            mySQLConn.Open()

            '' Cria o Comando do SQL SELECT
            Dim strSQLQuery As String = "SELECT * FROM albums"
            cboAlbumAtual.Items.Clear()
            cboImagens.Items.Clear()
            cmd = New SQLiteCommand(strSQLQuery, mySQLConn)

            Dim sdr As SQLiteDataReader = cmd.ExecuteReader()

            While sdr.Read()
                cboAlbumAtual.Items.Add(sdr("AlbumName"))
                cboImagens.Items.Add(sdr("AlbumTable"))
            End While
            sdr.Close()

            mySQLConn.Close()

            ' When nothing is selected yet, SelectedItem is Nothing, which VB converts to index 0,
            ' so the first album's table is used.
            nomeTabela = cboImagens.Items(cboAlbumAtual.SelectedItem).ToString

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            mySQLConn.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Keeps cboImagens at the same index and takes its text as the new table name before
    ''' reloading.
    ''' </summary>
    Private Sub cboAlbumAtual_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboAlbumAtual.SelectedIndexChanged
        cboImagens.SelectedIndex = cboAlbumAtual.SelectedIndex

        If iniciar = False Then
            Ocupado = True
            nomeTabela = cboImagens.Text
            CarregaGrid()
            Ocupado = False
        End If
        cboAlbumAtual.Select(cboAlbumAtual.Text.Length, 0)
        iniciar = False
    End Sub

    Private Sub txtDescricao_Enter(sender As Object, e As EventArgs) Handles txtDescricao.Enter
        txtDescricao.Select(txtDescricao.Text.Length, 0)
    End Sub

    Private Sub txtUsuario_Enter(sender As Object, e As EventArgs) Handles txtUsuario.Enter
        txtUsuario.Select(txtUsuario.Text.Length, 0)
    End Sub

    Private Sub txtNomeArquivo_Enter(sender As Object, e As EventArgs) Handles txtNomeArquivo.Enter
        txtNomeArquivo.Select(txtNomeArquivo.Text.Length, 0)
    End Sub

    ''' <summary>
    ''' Marks each key as handled while the list has any items, which blocks typing; with no items
    ''' the loop never runs and keys pass through.
    ''' </summary>
    Private Sub cboAlbumAtual_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboAlbumAtual.KeyPress
        For counter As Integer = 0 To cboAlbumAtual.Items.Count - 1
            e.Handled = True
        Next
    End Sub

    ''' <summary>
    ''' Derives the next table name from the last entry in cboImagens, reading one digit for names
    ''' shorter than 7 characters and two digits otherwise: "image7" gives "image8", "image9" gives
    ''' "image10" and "image12" gives "image13".
    ''' </summary>
    Private Sub btnNovoAlbum_Click(sender As Object, e As EventArgs) Handles btnNovoAlbum.Click
        If txtNomeAlbum.Text = "" Then
            MsgBox("O nome do Álbum esta em branco", MsgBoxStyle.Information, "Ajuda")
            Exit Sub
        End If

        Dim minhaTabela As String = cboImagens.Items(cboImagens.Items.Count - 1)
        Dim meuAlbum As String = txtNomeAlbum.Text

        If Len(minhaTabela) < 7 Then
            ' Adding a string to 1 makes VB convert the string to a number, so "7" + 1 is 8.
            minhaTabela = "image" & Val(Mid(minhaTabela, 6, 1) + 1).ToString
        Else
            minhaTabela = "image" & Val(Mid(minhaTabela, 6, 2) + 1).ToString
        End If

        AtualizarAlbuns(minhaTabela, meuAlbum)
        CriarNovaTabela(minhaTabela)

        ' Both lists are appended together, so their indices stay parallel.
        cboAlbumAtual.Items.Add(meuAlbum)
        cboImagens.Items.Add(minhaTabela)

    End Sub

    ''' <summary>
    ''' Inserts an albums row, with NULL letting the key auto-assign, then reloads the current
    ''' album's grid.
    ''' </summary>
    Public Sub AtualizarAlbuns(minhaTabela As String, meuAlbum As String)
        '' Chamada a Base de Dados SQLite
        mySQLConn = New SQLiteConnection()
        mySQLConn.ConnectionString = "Data Source=" & nomeBD

        Try
            mySQLConn.Open()

            '' Cria o Comando do SQL INSERT INTO 
            Dim strSQLQuery As String = "INSERT INTO albums Values(NULL, @AlbumName, @AlbumTable)"
            cmd.Connection = mySQLConn
            cmd.CommandText = strSQLQuery
            cmd.Parameters.AddWithValue("@AlbumName", meuAlbum)
            cmd.Parameters.AddWithValue("@AlbumTable", minhaTabela)
            cmd.ExecuteNonQuery()
            mySQLConn.Close()
            txtNomeAlbum.Text = ""
            MsgBox("Álbum criado com sucesso...")

            Ocupado = True
            CarregaGrid()
            Ocupado = False

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            mySQLConn.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Creates an image table whose column order matches the 0 to 6 indices the grid handlers use;
    ''' the name is double-quoted as an SQLite identifier.
    ''' </summary>
    Public Sub CriarNovaTabela(minhaTabela As String)
        ''  Cria nova tabela de Imagens...
        mySQLConn = New SQLiteConnection()
        mySQLConn.ConnectionString = "Data Source=" & nomeBD

        Try
            mySQLConn.Open()

            '' Cria o Comando do SQL CREATE TABLE
            Dim strSQLQuery As String = "CREATE TABLE """ & minhaTabela & """ (FileID INTEGER NOT NULL " &
                    "PRIMARY KEY AUTOINCREMENT,User TEXT NOT NULL, Description Text NOT NULL,DateTime TEXT NOT NULL, " &
                    "FileSize TEXT NOT NULL,FileName TEXT NOT NULL, FileRaw BLOB)"

            cmd.Connection = mySQLConn
            cmd.CommandText = strSQLQuery
            cmd.ExecuteNonQuery()
            mySQLConn.Close()
            MsgBox("Tabela Criada com sucesso...")

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            mySQLConn.Dispose()
        End Try
    End Sub


    ''' <summary>
    ''' Doubles each single quote: "O'Brien" becomes "O''Brien".
    ''' </summary>
    Function QuoteString(Value As String) As String
        Return Replace(Value, "'", "''")
    End Function

#End Region

End Class
