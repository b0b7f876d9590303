<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The jobs of ../shared/JOBS.md, each through Form1 as the program makes it, in a working
' directory of its own, since configuracoes.dad is relative to it.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new Form1Tests for every test, so each test gets its own random folder under
    ''' the temp path and starts with no configuracoes.dad in it.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ''' <summary>
    ''' Field initializers run before the constructor body, so this captures the directory that was
    ''' current before the constructor moves into the test folder, and Dispose can put it back.
    ''' </summary>
    Private ReadOnly previousFolder As String = Environment.CurrentDirectory
    Private f As Form1

    Public Sub New()
        Directory.CreateDirectory(folder)
        ' The current directory belongs to the whole process, which is why the assembly attribute
        ' turns off parallel test runs: two tests running at once would read and write one shared
        ' folder.
        Environment.CurrentDirectory = folder
    End Sub

    ''' <summary>
    ''' The form is disposed first, then the old directory is restored, and only then is the folder
    ''' deleted recursively, together with any configuracoes.dad a test saved in it.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If f IsNot Nothing Then f.Dispose()
        Environment.CurrentDirectory = previousFolder
        Directory.Delete(folder, True)
    End Sub

    Private Sub Open()
        ' Disposing the earlier form and building a new one acts like a restart of the program:
        ' the new Form1 reads whatever the previous one saved, as in
        ' Start_after_saving_no_sites_opens_with_none.
        If f IsNot Nothing Then f.Dispose()
        f = New Form1()
        ' Show creates the window and raises Load, so whatever the form does on loading has
        ' already happened when Open returns and the assertions run.
        f.Show()
    End Sub

    Private Sub Register(title As String, address As String, category As String)
        f.Titulo.Text = title
        f.URL.Text = address
        f.Categoria.Text = category
        ' PerformClick runs the Click handler at once on this thread, so the lists can be checked
        ' on the next line.
        f.Button1.PerformClick()
    End Sub

    ' Under Mono MessageBox.Show opens a modal MessageBoxForm: a timer closes it. Returns its
    ' caption, or Nothing when none appeared.
    Private Function MessageCaption(action As Action) As String
        Dim caption As String = Nothing
        ' A Forms timer ticks through the UI message loop, and a modal box runs its own loop, so
        ' Tick fires while the action is still blocked inside MessageBox.Show.
        Dim closer As New Timer With {.Interval = 50}
        AddHandler closer.Tick, Sub()
                                    For Each open As Form In Application.OpenForms
                                        ' The box is found by its type name; Exit For stops the
                                        ' enumeration straight after Close changes the collection
                                        ' of open forms.
                                        If open.GetType().Name = "MessageBoxForm" Then
                                            caption = open.Text
                                            open.Close()
                                            Exit For
                                        End If
                                    Next
                                End Sub
        closer.Start()
        ' If the action shows no box, it returns without a modal loop, and the caption stays
        ' Nothing.
        action()
        ' Disposing stops the timer, so it can't close a box shown later by another call.
        closer.Dispose()
        Return caption
    End Function

    Private Function Saved() As String
        ' The relative name resolves against the test folder set up by the constructor.
        Return File.ReadAllText("configuracoes.dad")
    End Function

    <Fact>
    Public Sub Start_without_settings_opens_the_panel()
        Open()
        Assert.Equal("Turbo Auto Hits1.006", f.Text)
        Assert.True(f.Panel1.Visible)
        Assert.False(f.proximo.Enabled)
        Assert.False(f.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub Register_adds_the_site_and_clears_the_fields()
        Open()
        Register("Exemplo", "http://exemplo.com", "Internet")
        ' A saved entry joins title, URL and category with ":::", while siteescolhido holds only
        ' the URL at the same index.
        Assert.Equal(New String() {"Exemplo:::http://exemplo.com:::Internet"}, f.SitesCad.Items.Cast(Of String)())
        Assert.Equal(New String() {"http://exemplo.com"}, f.siteescolhido.Items.Cast(Of String)())
        Assert.Equal("", f.Titulo.Text)
        Assert.Equal("http://", f.URL.Text)
        ' These are the same defaults that the next test treats as a missing field.
        Assert.Equal("Escolha Uma", f.Categoria.Text)
    End Sub

    <Fact>
    Public Sub Register_adds_nothing_while_a_field_is_missing()
        Open()
        Register("", "http://exemplo.com", "Internet")
        Register("Exemplo", "http://", "Internet")
        Register("Exemplo", "http://exemplo.com", "Escolha Uma")
        Assert.Empty(f.SitesCad.Items)
        Assert.Empty(f.siteescolhido.Items)
    End Sub

    <Fact>
    Public Sub Register_refuses_an_adult_site_while_Nao()
        Open()
        ' The Não option is selected on a new form, so the Pornográfico category is refused with a
        ' box captioned "Atenção".
        Assert.Equal("Atenção", MessageCaption(Sub() Register("Adulto", "http://adulto.com", "Pornográfico")))
        Assert.Empty(f.SitesCad.Items)
    End Sub

    <Fact>
    Public Sub Sim_accepts_adult_sites_when_registering_and_saving()
        Open()
        f.adlsim.PerformClick()
        Register("Adulto", "http://adulto.com", "Pornográfico")
        f.Button2.PerformClick()
        ' The saved text is the adult choice, then the entries joined by "%%", then the index of
        ' the default site, with "||" between the three parts.
        Assert.Equal("sim||Adulto:::http://adulto.com:::Pornográfico||0", Saved())
    End Sub

    <Fact>
    Public Sub Make_default_selects_the_site()
        Open()
        Register("A", "http://a.com", "Internet")
        Register("B", "http://b.com", "Lazer")
        f.SitesCad.SelectedIndex = 1
        f.Button5.PerformClick()
        Assert.Equal("Site Padrão Atual : B", f.Label10.Text)
        Assert.Equal(1, f.siteescolhido.SelectedIndex)
        f.Button2.PerformClick()
        ' B was made the default at index 1, so the saved text ends in "||1".
        Assert.EndsWith("||1", Saved())
    End Sub

    <Fact>
    Public Sub Delete_removes_the_site_and_finds_the_default_by_title()
        Open()
        Register("A", "http://a.com", "Internet")
        Register("B", "http://b.com", "Lazer")
        Register("C", "http://c.com", "Turismo")
        f.SitesCad.SelectedIndex = 2
        f.Button5.PerformClick()
        f.SitesCad.SelectedIndex = 0
        ' C is the default at index 2, and deleting A shifts C to index 1. The asserts below show
        ' that the default is found again by its title rather than kept at the old index.
        f.Button7.PerformClick()
        Assert.Equal(New String() {"B:::http://b.com:::Lazer", "C:::http://c.com:::Turismo"}, f.SitesCad.Items.Cast(Of String)())
        Assert.Equal(New String() {"http://b.com", "http://c.com"}, f.siteescolhido.Items.Cast(Of String)())
        Assert.Equal(1, f.siteescolhido.SelectedIndex)
        Assert.Equal("Site Padrão Atual : C", f.Label10.Text)
    End Sub

    <Fact>
    Public Sub Delete_the_last_site_leaves_both_lists_empty()
        Open()
        Register("A", "http://a.com", "Internet")
        f.SitesCad.SelectedIndex = 0
        f.Button7.PerformClick()
        Assert.Empty(f.SitesCad.Items)
        Assert.Empty(f.siteescolhido.Items)
    End Sub

    <Fact>
    Public Sub Save_writes_the_file_and_starts_the_timer()
        Open()
        Register("A", "http://a.com", "Internet")
        Register("B", "http://b.com", "Lazer")
        f.Button2.PerformClick()
        ' Two entries are joined by "%%". No default was chosen, so the index is 0, and "não"
        ' comes from the Não option selected by default.
        Assert.Equal("não||A:::http://a.com:::Internet%%B:::http://b.com:::Lazer||0", Saved())
        Assert.False(f.Panel1.Visible)
        Assert.True(f.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub Start_after_saving_no_sites_opens_with_none()
        Open()
        f.Button2.PerformClick()
        ' The file exists even with an empty site list, so the panel stays hidden on the next
        ' start.
        Open()
        Assert.Empty(f.SitesCad.Items)
        Assert.Empty(f.siteescolhido.Items)
        Assert.False(f.Panel1.Visible)
    End Sub

    <Fact>
    Public Sub Save_refuses_an_adult_site_while_Nao()
        Open()
        f.adlsim.PerformClick()
        Register("Adulto", "http://adulto.com", "Pornográfico")
        f.adlnao.PerformClick()
        Assert.Equal("Atenção", MessageCaption(Sub() f.Button2.PerformClick()))
        ' A refused save writes no file and leaves the settings panel open.
        Assert.False(File.Exists("configuracoes.dad"))
        Assert.True(f.Panel1.Visible)
    End Sub

    <Fact>
    Public Sub Close_without_saving_hides_the_panel_and_starts_the_timer()
        Open()
        f.Button3.PerformClick()
        Assert.False(f.Panel1.Visible)
        Assert.True(f.Timer1.Enabled)
        f.ConfiguraçõesToolStripMenuItem.PerformClick()
        ' Button3 and Button4 both close the panel without saving, and the second one is reached
        ' by reopening the panel through the settings menu.
        f.Button4.PerformClick()
        Assert.False(f.Panel1.Visible)
        Assert.True(f.Timer1.Enabled)
        Assert.False(File.Exists("configuracoes.dad"))
    End Sub

    <Fact>
    Public Sub Settings_menu_shows_the_panel_and_stops_the_timer()
        Open()
        f.Button2.PerformClick()
        f.ConfiguraçõesToolStripMenuItem.PerformClick()
        Assert.True(f.Panel1.Visible)
        Assert.False(f.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub Start_with_saved_settings_restores_them()
        ' The file is written before Open, so the form loads it; the index 1 picks B, the second
        ' entry.
        File.WriteAllText("configuracoes.dad", "sim||A:::http://a.com:::Internet%%B:::http://b.com:::Lazer||1")
        Open()
        Assert.Equal(New String() {"A:::http://a.com:::Internet", "B:::http://b.com:::Lazer"}, f.SitesCad.Items.Cast(Of String)())
        Assert.Equal(New String() {"http://a.com", "http://b.com"}, f.siteescolhido.Items.Cast(Of String)())
        Assert.Equal(1, f.siteescolhido.SelectedIndex)
        Assert.Equal("Site Padrão Atual : B", f.Label10.Text)
        Assert.True(f.adlsim.Checked)
        Assert.False(f.Panel1.Visible)
        Assert.True(f.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub Choosing_a_site_shows_its_title_and_takes_its_category()
        Open()
        Register("A", "http://a.com", "Internet")
        Register("B", "http://b.com", "Lazer")
        f.siteescolhido.SelectedIndex = 1
        Assert.Equal("Site Padrão Atual : B", f.Label10.Text)
        ' CatAt is a non-public instance field, read by reflection; "Lazer" is the category part
        ' of B's entry.
        Assert.Equal("Lazer", GetType(Form1).GetField("CatAt", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
    End Sub

    <Fact>
    Public Sub Visit_waits_for_the_timer_then_counts_the_visit()
        Open()
        Register("A", "http://a.com", "Internet")
        ' Shortening the interval before Button2 starts the timer keeps the wait near 50 ms.
        f.Timer1.Interval = 50
        f.Button2.PerformClick()
        Dim deadline = Date.Now.AddSeconds(5)
        While Not f.proximo.Enabled AndAlso Date.Now < deadline
            ' DoEvents pumps the message loop so the timer's Tick can run on this thread, and the
            ' deadline keeps the loop to five seconds if proximo never becomes enabled.
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Assert.True(f.proximo.Enabled)
        Assert.False(f.Timer1.Enabled)
        f.proximo.PerformClick()
        Assert.False(f.proximo.Enabled)
        Assert.Equal("Aguarde", f.proximo.Text)
        Assert.Equal("Sites Visitados : 1", f.Label11.Text)
        Assert.True(f.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub View_credits_menu_item_runs_its_handler()
        Open()
        Register("A", "http://a.com", "Internet")
        ' This checks the menu position: the credits item must come right after Configurações.
        Assert.Same(f.VerCréditosToolStripMenuItem, f.MenuStrip1.Items(f.MenuStrip1.Items.IndexOf(f.ConfiguraçõesToolStripMenuItem) + 1))
        Assert.Equal("Ver Créditos", f.VerCréditosToolStripMenuItem.Text)
        ' Mono's WebBrowser has no page engine and ignores Navigate: with no browser to send to
        ' creditos.php, the click shows that it reaches the handler.
        f.WebBrowser1 = Nothing
        ' An exception thrown inside the Click handler comes back out of PerformClick, so it is
        ' seen here.
        Assert.Throws(Of NullReferenceException)(Sub() f.VerCréditosToolStripMenuItem.PerformClick())
    End Sub

    <Fact>
    Public Sub Exit_closes_the_window()
        Open()
        f.SairToolStripMenuItem.PerformClick()
        ' Closing a form that was shown without being modal disposes it.
        Assert.True(f.IsDisposed)
    End Sub
End Class
