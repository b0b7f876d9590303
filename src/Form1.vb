Public Class Form1
    Dim Versao = 1006
    Dim Padrao = 0
    Dim AceitaPorno = "não"
    Dim Cvisitados = 0
    Dim CatAt
    Dim URLsis = "http://exchange.example/"
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If URL.Text <> "http://" And URL.Text <> "" And Titulo.Text <> "" And Categoria.Text <> "Escolha Uma" Then
            If AceitaPorno = "não" And Categoria.Text = "Pornográfico" Then
                MessageBox.Show("Para inserir sites com conteúdo adulto (Pornográfico) , você tem que aceitar visualizar sites com conteúdo adulto" & vbCr & "Altere sua configuração antes de inserir este site", "Atenção", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly, False)
            Else
                SitesCad.Items.Add(Titulo.Text & ":::" & URL.Text & ":::" & Categoria.Text)
                siteescolhido.Items.Add(URL.Text)
                ' Selecting index 0 raises SelectedIndexChanged, which updates Label10 and CatAt.
                siteescolhido.SelectedIndex = 0
                URL.Text = "http://"
                Titulo.Clear()
                Categoria.Text = "Escolha Uma"
            End If

        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Panel1.Visible = False
        Timer1.Start()
    End Sub

   
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Panel1.Visible = False
        Timer1.Start()

    End Sub

    Private Sub ConfiguraçõesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfiguraçõesToolStripMenuItem.Click
        Panel1.Visible = True
        ' The panel pauses the visit timer; every way of closing it restarts the timer.
        Timer1.Stop()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' For example, 1006 / 1000 appends "1.006" to the title.
        Text = Text & Versao / 1000

        If My.Computer.FileSystem.FileExists("configuracoes.dad") Then
            SitesCad.Items.Clear()
            Dim conteudo = My.Computer.FileSystem.ReadAllText("configuracoes.dad")
            ' The file holds "accept||entries||defaultIndex". Entries are joined with "%%" and
            ' each entry is "title:::url:::category".
            Dim partes = Split(conteudo, "||", 5)
            AceitaPorno = partes(0)
            If AceitaPorno = "sim" Then adlsim.Checked = True Else adlnao.Checked = True
            Dim lista = Split(partes(1), "%%", 100000)
            If partes(1) = "" Then lista = New String() {}
            SitesCad.Items.AddRange(lista)
            For Each item As String In lista
                Dim campos = Split(item, ":::", 3)
                siteescolhido.Items.Add(campos(1))
            Next

            Padrao = partes(2)
            If Padrao <> "" And siteescolhido.Items.Count > 0 Then
                ' SitesCad and siteescolhido hold the same sites in the same order, so one index
                ' selects the same site in both.
                siteescolhido.SelectedIndex = Padrao
                SitesCad.SelectedIndex = Padrao
                Dim campos = Split(SitesCad.SelectedItem, ":::", 3)
                Label10.Text = "Site Padrão Atual : " & campos(0)
                CatAt = campos(2)
            End If

            Panel1.Visible = False
            WebBrowser1.DocumentText = "<center><h1 style='color:#FF5050;'><br><br><br>IMPORTANTE</h1><b>O programa possui um sistema de validação automática<br>Para validar seus créditos é necessário realmente ver o conteúdo dos sites<br>clicando nos links e banners quando achar interessante<br>Evite também clicar demasiadamente</b></center>"

            ' Without a saved file the timer is not started here and the settings panel stays
            ' open, so it only starts once the panel is closed.
            Timer1.Start()
        End If
    End Sub


    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If SitesCad.SelectedItem <> "" Then
            Padrao = SitesCad.SelectedIndex
            Dim campos = Split(SitesCad.SelectedItem, ":::", 3)
            Label10.Text = "Site Padrão Atual : " & campos(0)
            siteescolhido.SelectedIndex = Padrao
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim texto = ""
        For Each item As String In SitesCad.Items
            ' The "%%" separator goes only between items, never before the first one.
            If texto <> "" Then texto = texto & "%%"
            texto = texto & item
        Next

        ' The whole joined text is searched, so "Pornográfico" in a title or URL blocks saving
        ' too.
        If AceitaPorno = "não" And texto.Contains("Pornográfico") Then
            MessageBox.Show("Para inserir sites com conteúdo adulto (Pornográfico) , você tem que aceitar visualizar sites com conteúdo adulto" & vbCr & "Altere sua configuração antes de inserir este site", "Atenção", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly, False)
        Else
            ' Load only treats "sim" as accepting adult content; any other first field counts as
            ' "não".
            Dim str = AceitaPorno & "||" & texto & "||" & Padrao
            My.Computer.FileSystem.WriteAllText("configuracoes.dad", str, False)
            Panel1.Visible = False
            Timer1.Start()
        End If
    End Sub

    Private Sub adlsim_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles adlsim.CheckedChanged
        AceitaPorno = "sim"
    End Sub

    Private Sub adlnao_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles adlnao.CheckedChanged
        AceitaPorno = "não"
    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer fires once per click: stopping here and restarting in proximo_Click allows at
        ' most one visit per 15000 ms interval.
        Timer1.Stop()
        proximo.Enabled = True
        proximo.Text = "Visitar próximo site"

    End Sub

    Private Sub proximo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles proximo.Click
        Timer1.Start()
        proximo.Enabled = False
        proximo.Text = "Aguarde"
        Randomize()
        ' cod is a random number from 0 to 99999, so each visit URL differs.
        Dim cod = CInt(Int(100000 * Rnd()))
        WebBrowser1.Navigate(URLsis & "prvisita.php?SiteC=" & Net.WebUtility.UrlEncode(siteescolhido.SelectedItem) & "&cod=" & cod & "&Aceita=" & Net.WebUtility.UrlEncode(AceitaPorno) & "&Categoria=" & Net.WebUtility.UrlEncode(CatAt))
        Cvisitados = Cvisitados + 1
        Label11.Text = "Sites Visitados : " & Cvisitados
    End Sub

    Private Sub VerCréditosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerCréditosToolStripMenuItem.Click
        Dim sites = ""
        For Each item In SitesCad.Items
            Dim campos = Split(item, ":::", 3)
            If sites <> "" Then sites = sites & ";"
            sites = sites & campos(1)
        Next

        WebBrowser1.Navigate(URLsis & "creditos.php?Sites=" & Net.WebUtility.UrlEncode(sites))

    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If SitesCad.SelectedItem <> "" Then
            SitesCad.Items.Remove(SitesCad.SelectedItem)
            siteescolhido.Items.Clear()
            Dim w = 0
            Padrao = 0
            For Each item As String In SitesCad.Items
                Dim campos = Split(item, ":::", 3)
                siteescolhido.Items.Add(campos(1))
                ' The default is found again by its title in Label10. With duplicate titles the
                ' last match wins, and if no title matches the default falls back to 0.
                If Label10.Text = "Site Padrão Atual : " & campos(0) Then
                    Padrao = w
                End If
                w = w + 1
            Next
            If siteescolhido.Items.Count > 0 Then siteescolhido.SelectedIndex = Padrao
        End If

    End Sub

    Private Sub siteescolhido_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles siteescolhido.SelectedIndexChanged
        SitesCad.SelectedIndex = siteescolhido.SelectedIndex
        Dim campos = Split(SitesCad.SelectedItem, ":::", 3)
        Label10.Text = "Site Padrão Atual : " & campos(0)
        CatAt = campos(2)
        ' SitesCad's selection is borrowed only to read the chosen entry, then put back on the
        ' saved default.
        SitesCad.SelectedIndex = Padrao
    End Sub

    Private Sub SairToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SairToolStripMenuItem.Click
       Me.Close()
    End Sub

    End Class
