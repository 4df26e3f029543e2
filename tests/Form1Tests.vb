' Drives the real Form1 as a user does, each test on a fresh copy of the shipped database.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Each test class instance gets its own random temporary folder, so tests never share a
    ''' database copy; Dispose deletes it.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private form As Form1

    Public Sub New()
        ' Mono's file dialog opens on the desktop folder when its last folder is gone, and stops
        ' at a message box when that is missing too.
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
        Directory.CreateDirectory(dir)
        ' The test starts from a fresh copy of the database file that sits beside the test
        ' binaries. Changes made by one test therefore never reach the next.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ImagensDB.db3"), Path.Combine(dir, "ImagensDB.db3"))
        ' Query opens the database with the relative name "ImagensDB.db3", so it resolves against
        ' this current directory and reads the copy.
        Directory.SetCurrentDirectory(dir)
        form = New Form1()
        ' Showing the form goes through Act so that any box opened while the form loads is
        ' answered instead of blocking the test.
        Act(AddressOf form.Show)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' One test already ends the program, leaving the form disposed, so only a live form is
        ' closed here. Closing goes through Quit, which answers Yes to the closing question, and
        ' it happens before the folder holding the database is deleted.
        If Not form.IsDisposed Then Quit(AddressOf form.Close)
        Directory.Delete(dir, True)
    End Sub

    ' Runs the action and answers the boxes it opens: a file dialog gets the path (Nothing cancels
    ' it), a message box its first button (OK or Yes), or No when no is set. Returns the captions of
    ' the message boxes.
    Private Function Act(action As Action, Optional path As String = Nothing, Optional no As Boolean = False) As List(Of String)
        Dim captions As New List(Of String)
        ' This is the Windows Forms timer, whose Tick runs on the UI thread. While the action is
        ' blocked in a modal box's own message loop, the ticks still fire every 50 ms from inside
        ' that loop.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                ' The form list is copied with ToArray first, because clicking a button closes the
                ' box and changes Application.OpenForms during the loop.
                For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) Not TypeOf f Is Form1).ToArray()
                    ' A file dialog is told apart from a message box by its editable (DropDown
                    ' style) file name combo box. A message box has none, so only its caption is
                    ' recorded.
                    Dim fileName = box.Controls.OfType(Of ComboBox).FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                    If fileName Is Nothing Then captions.Add(box.Text) Else fileName.Text = path
                    ' Example: Act(leave, no:=True) on the closing box clicks CancelButton, which
                    ' is No. A file dialog with no path is cancelled the same way. Every other box
                    ' gets AcceptButton.
                    CType(If(no OrElse (fileName IsNot Nothing AndAlso path Is Nothing), box.CancelButton, box.AcceptButton), Button).PerformClick()
                Next
            End Sub
        timer.Start()
        action()
        ' The timer stops once the action returns, so boxes opened later are not answered by this
        ' handler.
        timer.Stop()
        Return captions
    End Function

    Private Function Jpeg(name As String, width As Integer) As String
        Dim jpg = Path.Combine(dir, name)
        ' The width is the only thing that tells the generated pictures apart. Tests read it back
        ' through picImagem.BackgroundImage.Width, for example 60 for a.jpg and 80 for b.jpg.
        Using picture As New Bitmap(width, 40)
            Graphics.FromImage(picture).Clear(Color.SteelBlue)
            picture.Save(jpg, Imaging.ImageFormat.Jpeg)
        End Using
        Return jpg
    End Function

    Private Sub AddImage(jpg As String)
        Act(AddressOf form.btnNovaImagem.PerformClick, jpg)
    End Sub

    ' Adds a.jpg, 60 pixels wide, and b.jpg, 80 wide. Returns the path of b.jpg.
    Private Function AddTwoImages() As String
        AddImage(Jpeg("a.jpg", 60))
        Dim jpg = Jpeg("b.jpg", 80)
        AddImage(jpg)
        Return jpg
    End Function

    Private Sub SelectRow(index As Integer)
        ' Setting CurrentCell moves the grid's current row as a user click would. The tests then
        ' read the row's fields from the form's labels and text boxes.
        form.dgvImagens.CurrentCell = form.dgvImagens.Item(1, index)
    End Sub

    Private Function Query(sql As String) As DataTable
        Dim table As New DataTable
        Using conn As New SQLiteConnection("Data Source=ImagensDB.db3")
            conn.Open()
            ' The reader is fully loaded into the table before the Using block disposes the
            ' connection.
            table.Load(New SQLiteCommand(sql, conn).ExecuteReader())
        End Using
        Return table
    End Function

    ' Runs the action inside a message loop, as in the program, answering Yes, which ends the loop.
    ' Returns the captions of the boxes that it showed.
    Private Function Quit(action As Action) As List(Of String)
        ' BeginInvoke queues the action, so it runs only after Application.Run has started the
        ' message loop. Application.Run(form) returns once the form closes.
        form.BeginInvoke(action)
        Return Act(Sub() Application.Run(form))
    End Function

    ' Closes the window, answering Yes, and starts the program again.
    Private Sub Restart()
        Quit(AddressOf form.Close)
        ' The new form reads the same database copy, so anything the previous form stored is
        ' visible to it.
        form = New Form1()
        Act(AddressOf form.Show)
    End Sub

    <Fact>
    Public Sub StartListsAlbumsAndShowsTheFirstAlbumsImages()
        AddImage(Jpeg("a.jpg", 60))
        Restart()
        Assert.Equal({"Geral"}, form.cboAlbumAtual.Items.Cast(Of String))
        Assert.Equal("Geral", form.cboAlbumAtual.Text)
        Assert.Equal(1, form.dgvImagens.Rows.Count)
        ' Column 6 is the picture column, and its cells hold the stored JPEG bytes.
        Assert.IsType(Of DataGridViewImageColumn)(form.dgvImagens.Columns(6))
        Assert.IsType(Of Byte())(form.dgvImagens.Item(6, 0).Value)
    End Sub

    <Fact>
    Public Sub EnteringARowShowsItsFieldsAndPicture()
        Dim jpg = AddTwoImages()
        SelectRow(1)
        Assert.Equal("RegID: 0002", form.Label1.Text)
        ' The second row of two gives "0002 de 0002".
        Assert.Equal("GridID: 0002 de 0002", form.Label2.Text)
        Assert.Equal("Username", form.txtUsuario.Text)
        Assert.EndsWith("b.jpg", form.txtNomeArquivo.Text)
        Assert.Equal("Descrição da Imagem", form.txtDescricao.Text)
        Assert.Equal(Now.Date.ToShortDateString, form.txtDataHora.Text)
        Assert.Equal(New FileInfo(jpg).Length.ToString, form.txtTamanhoArquivo.Text)
        Assert.Equal(80, form.picImagem.BackgroundImage.Width)
    End Sub

    <Fact>
    Public Sub NovaImagemStoresTheJpegAndACancelledDialogNothing()
        ' A cancelled dialog opens no message box and writes no row.
        Assert.Empty(Act(AddressOf form.btnNovaImagem.PerformClick))
        Assert.Equal(0, Query("SELECT * FROM image1").Rows.Count)

        Dim jpg = Jpeg("a.jpg", 60)
        AddImage(jpg)
        Dim row = Query("SELECT * FROM image1").Rows(0)
        Dim bytes = File.ReadAllBytes(jpg)
        ' FileSize comes back from the table as text, so it is compared with the length as a
        ' string.
        Assert.Equal(bytes.Length.ToString, row("FileSize"))
        Assert.Equal(bytes, row("FileRaw"))
        Assert.Equal(1, form.dgvImagens.Rows.Count)
    End Sub

    <Fact>
    Public Sub ExportWritesTheSelectedImagesBytes()
        Dim jpg = AddTwoImages()
        SelectRow(1)
        Dim saved = Path.Combine(dir, "saved.jpg")
        Act(AddressOf form.btnExportarImagem.PerformClick, saved)
        Assert.Equal(File.ReadAllBytes(jpg), File.ReadAllBytes(saved))
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSelectedRecord()
        AddTwoImages()
        SelectRow(0)
        Act(AddressOf form.btnDeletarImagem.PerformClick)
        ' Deleting row 0 of the two records leaves only FileID 2.
        Assert.Equal({2L}, Query("SELECT FileID FROM image1").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
        Assert.Equal(1, form.dgvImagens.Rows.Count)
    End Sub

    <Fact>
    Public Sub UpdateSavesTheEditedFields()
        AddImage(Jpeg("a.jpg", 60))
        SelectRow(0)
        form.txtUsuario.Text = "Ana"
        form.txtNomeArquivo.Text = "praia.jpg"
        form.txtDescricao.Text = "Praia"
        Act(AddressOf form.btnAtualizarRegistro.PerformClick)
        Dim row = Query("SELECT * FROM image1").Rows(0)
        Assert.Equal({"Ana", "praia.jpg", "Praia"}, {row("User"), row("FileName"), row("Description")})
        ' Grid column 2 shows the description.
        Assert.Equal("Praia", form.dgvImagens.Item(2, 0).Value)
    End Sub

    <Fact>
    Public Sub SearchShowsOnlyMatchingDescriptionsEvenWithAnApostrophe()
        AddTwoImages()
        SelectRow(1)
        form.txtDescricao.Text = "praia d'ouro"
        Act(AddressOf form.btnAtualizarRegistro.PerformClick)
        form.txtProcurarImagens.Text = "d'o"
        ' The filter applies as the search text changes, with no button press. The apostrophe in
        ' "d'o" must still match one row.
        Assert.Equal(1, form.dgvImagens.Rows.Count)
        SelectRow(0)
        Assert.Equal("RegID: 0002", form.Label1.Text)
        Assert.Equal(80, form.picImagem.BackgroundImage.Width)
        form.txtProcurarImagens.Text = "nada"
        Assert.Equal(0, form.dgvImagens.Rows.Count)
    End Sub

    <Fact>
    Public Sub ChoosingAnAlbumShowsItsTable()
        AddImage(Jpeg("a.jpg", 60))
        form.txtNomeAlbum.Text = "Férias"
        Act(AddressOf form.btnNovoAlbum.PerformClick)
        ' The selection change goes through Act in case it opens a box.
        Act(Sub() form.cboAlbumAtual.SelectedIndex = 1)
        Assert.Equal(0, form.dgvImagens.Rows.Count)
        Act(Sub() form.cboAlbumAtual.SelectedIndex = 0)
        Assert.Equal(1, form.dgvImagens.Rows.Count)
    End Sub

    <Fact>
    Public Sub NovoAlbumAddsARowAndTheNextTableButNotForAnEmptyName()
        ' An empty album name only shows the "Ajuda" box. The albums table keeps its single row.
        Assert.Equal({"Ajuda"}, Act(AddressOf form.btnNovoAlbum.PerformClick))
        Assert.Equal(1, Query("SELECT * FROM albums").Rows.Count)

        form.txtNomeAlbum.Text = "Férias"
        Act(AddressOf form.btnNovoAlbum.PerformClick)
        Dim row = Query("SELECT * FROM albums").Rows(1)
        Assert.Equal({"Férias", "image2"}, {row("AlbumName"), row("AlbumTable")})
        Assert.Equal(0, Query("SELECT * FROM image2").Rows.Count)
        Assert.Equal("Férias", form.cboAlbumAtual.Items(1))
    End Sub

    <Fact>
    Public Sub TableNumbersCarryPastNine()
        ' Registering table image9 directly and then restarting makes the form load that album.
        ' The next two albums must get image10 and image11.
        Act(Sub() form.AtualizarAlbuns("image9", "Nove"))
        Restart()
        For Each name In {"A", "B"}
            form.txtNomeAlbum.Text = name
            Act(AddressOf form.btnNovoAlbum.PerformClick)
        Next
        Assert.Equal({"image1", "image9", "image10", "image11"}, Query("SELECT AlbumTable FROM albums").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
        Assert.Equal(0, Query("SELECT * FROM image11").Rows.Count)
    End Sub

    <Fact>
    Public Sub LeavingAsksAndOnlyYesEndsTheProgram()
        ' Both closing the window and logging out ask with the "Encerrar" box. Answering No keeps
        ' the form visible.
        For Each leave In New Action() {AddressOf form.Close, AddressOf form.btnLogout.PerformClick}
            Assert.Equal({"Encerrar"}, Act(leave, no:=True))
            Assert.True(form.Visible)
        Next
        ' Answering Yes ends the message loop and disposes the form.
        Assert.Equal({"Encerrar"}, Quit(AddressOf form.btnLogout.PerformClick))
        Assert.True(form.IsDisposed)
    End Sub
End Class
