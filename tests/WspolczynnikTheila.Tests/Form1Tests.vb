Imports Wspolczynnik_Theila

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' xUnit builds a new instance for each test, so every test gets its own fresh Form1, which Dispose
''' closes.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly okno As New Form1()

    Public Sub New()
        ' Showing the form makes its buttons visible, and Button.PerformClick does nothing for a
        ' control that cannot be selected.
        okno.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        okno.Close()
    End Sub

    ' Actual values 2 and 4 with forecasts 1 and 3, the example in Button1_Click's comment.
    Private Sub Oblicz()
        okno.DataGridView1.Rows.Add("2", "1")
        okno.DataGridView1.Rows.Add("4", "3")
        okno.Button1.PerformClick()
    End Sub

    <Fact>
    Public Sub Start_pokazuje_Form1_jako_glowne_okno()
        Dim glowne As Form = Nothing
        Dim zegar As New Timer With {.Interval = 100}
        AddHandler zegar.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If f.Visible AndAlso f IsNot okno Then glowne = f
                                   Next
                                   ' Closing the main window ends the message loop started by the
                                   ' entry point. The timer is stopped first, so that window is
                                   ' closed only once.
                                   If glowne IsNot Nothing Then zegar.Stop() : glowne.Close()
                               End Sub
        zegar.Start()
        ' Blocks inside the application's message loop until the tick handler closes the main
        ' window.
        GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
        Assert.IsType(Of Form1)(glowne)
    End Sub

    <Fact>
    Public Sub Oblicz_liczy_wspolczynnik_i_jego_skladniki()
        Oblicz()
        ' The errors are 1 and 1, so the squared errors sum to 2; the actual values give 4+16=20;
        ' 2/20=0.1.
        Assert.Equal(0.1, CDbl(okno.Theil.Text), 10)
        Assert.Equal(0.1, CDbl(okno.theil1.Text), 10)
        Assert.Equal(0.0, CDbl(okno.theil2.Text), 10)
        Assert.Equal(0.0, CDbl(okno.theil3.Text), 10)
        Assert.Equal(0.1, CDbl(okno.wynik.Text), 10)
        ' The square root of 0.1 is about 0.3162, shown as the percentage 31.62 below.
        Assert.Equal(0.3162, CDbl(okno.pierTheila.Text))
        Assert.Equal(31.62, CDbl(okno.przebl.Text))
        Assert.Equal(7, okno.DataGridView1.ColumnCount)
        Dim sumy = okno.DataGridView1.Rows(2)
        ' The sums row sits at index 2, holding 2 in columns 2 and 6 and 20 in column 3.
        Assert.Equal(2.0, CDbl(sumy.Cells(2).Value))
        Assert.Equal(20.0, CDbl(sumy.Cells(3).Value))
        Assert.Equal(2.0, CDbl(sumy.Cells(6).Value))
        ' A second calculation keeps three rows and gives the same coefficient, so no extra sums
        ' row is appended.
        okno.Button1.PerformClick()
        Assert.Equal(3, okno.DataGridView1.Rows.Count)
        Assert.Equal(2.0, CDbl(okno.srednia_prognoz.Text), 10)
        Assert.Equal(0.1, CDbl(okno.Theil.Text), 10)
    End Sub

    <Fact>
    Public Sub Oblicz_z_wcieciem_prognoz_liczy_srednia_z_par()
        ' A row with no forecast is left out of the pairs.
        okno.DataGridView1.Rows.Add("2")
        okno.DataGridView1.Rows.Add("4", "3")
        okno.DataGridView1.Rows.Add("6", "5")
        okno.Button1.PerformClick()
        ' Only the paired actual values 4 and 6 are averaged, giving 5 rather than 4.
        Assert.Equal(5.0, CDbl(okno.srednia_danych.Text), 10)
        Assert.Equal(4.0, CDbl(okno.srednia_prognoz.Text), 10)
        Assert.Equal(1.0, CDbl(okno.ry.Text), 10)
        ' The errors are 1 and 1, and the squared actual values are 16+36=52.
        Assert.Equal(2 / 52, CDbl(okno.Theil.Text), 10)
        Assert.Equal(CDbl(okno.Theil.Text), CDbl(okno.wynik.Text), 10)
    End Sub

    <Fact>
    Public Sub Zeruj_bez_zachowania_czysci_tabele()
        Oblicz()
        okno.Button2.PerformClick()
        Assert.Equal(1, okno.DataGridView1.Rows.Count)
        Assert.Equal("0", okno.Theil.Text)
        ' The reset label uses a comma decimal format.
        Assert.Equal("00,0000", okno.pierTheila.Text)
    End Sub

    <Fact>
    Public Sub Zeruj_z_zachowaniem_zostawia_dane()
        Oblicz()
        okno.CheckBox1.Checked = True
        okno.Button2.PerformClick()
        Dim wiersze = okno.DataGridView1.Rows
        Assert.Equal(3, wiersze.Count)
        Assert.Equal("2", wiersze(0).Cells(0).Value)
        Assert.Equal("4", wiersze(1).Cells(0).Value)
        ' With CheckBox1 checked, the actual values stay while the forecast column and the
        ' computed columns are cleared.
        Assert.Null(wiersze(1).Cells(1).Value)
        Assert.Null(wiersze(1).Cells(6).Value)
        Assert.Equal("00,00", okno.proctheil1.Text)
    End Sub

    <Fact>
    Public Sub Zeruj_z_zachowaniem_przed_obliczeniem_zostawia_dane()
        okno.DataGridView1.Rows.Add("2", "1")
        okno.DataGridView1.Rows.Add("4", "3")
        okno.CheckBox1.Checked = True
        okno.Button2.PerformClick()
        ' A second reset before any calculation still keeps the actual values.
        okno.Button2.PerformClick()
        Dim wiersze = okno.DataGridView1.Rows
        Assert.Equal(3, wiersze.Count)
        Assert.Equal("4", wiersze(1).Cells(0).Value)
        Assert.Null(wiersze(1).Cells(1).Value)
    End Sub

    <Fact>
    Public Sub Zapisz_dodaje_kolejne_modele()
        Oblicz()
        ' Each click appends a model row numbered 1, 2 and so on, copying the coefficient and the
        ' percentage labels with " %" added.
        okno.Button3.PerformClick()
        okno.Button3.PerformClick()
        Dim modele = okno.DataGridView2.Rows
        Assert.Equal(2, modele.Count)
        Assert.Equal(1, modele(0).Cells(0).Value)
        Assert.Equal(okno.Theil.Text, modele(0).Cells(1).Value)
        Assert.Equal(okno.proctheil1.Text & " %", modele(0).Cells(3).Value)
        Assert.Equal(okno.proctheil3.Text & " %", modele(0).Cells(5).Value)
        Assert.Equal(2, modele(1).Cells(0).Value)
    End Sub

    <Fact>
    Public Sub Pomoc_otwiera_okno_z_obrazkami()
        okno.Button4.PerformClick()
        ' Single requires exactly one open Form2.
        Dim pomoc = Application.OpenForms.OfType(Of Form2)().Single()
        Assert.NotNull(pomoc.PictureBox1.Image)
        Assert.NotNull(pomoc.PictureBox2.Image)
        pomoc.Close()
    End Sub
End Class
