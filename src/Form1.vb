' Computes Theil's inequality coefficient and its three-part decomposition for actual values in
' grid column 0 against forecasts in column 1. It fills five derived columns, a red sums row and
' the result labels. Data reaches DataGridView1 by typing, by drag-and-drop, through the
' right-click menu or with Ctrl+V, and the three paste routes share the same prompts and
' row-placement rules. Button1_Click runs the calculation, Button2_Click resets it and
' Button3_Click logs the current label results into DataGridView2. The grid's AllowUserToAddRows
' flag is the state they share: Button1_Click turns it off when it appends the sums row, and both
' buttons read it to know that this row exists and must be removed before the next run.
Imports System.Runtime.InteropServices
Public Class Form1
    ''' <summary>
    ''' Holds the most recent context menu so the next right click can dispose it before building a
    ''' new one.
    ''' </summary>
    Private menu_kontekstowe As ContextMenuStrip

    ''' <summary>
    ''' Resets the calculation. With CheckBox1 checked it keeps the actual values in column 0 and
    ''' clears forecasts and derived columns, so the same series can be scored against a new
    ''' forecast; otherwise every row goes.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' Button1_Click switches row adding off; this switches it back on so data can be entered
        ' again. Row adding is off only while Button1_Click's sums row is there.
        Dim sumy As Boolean = Not Me.DataGridView1.AllowUserToAddRows
        Me.DataGridView1.AllowUserToAddRows = True
        If Me.CheckBox1.Checked = True Then
            ' This loop also walks the new-row placeholder restored just above, and column 0 is
            ' never touched here.
            For i = 0 To Me.DataGridView1.Rows.Count - 1
                Me.DataGridView1.Rows(i).Cells(1).Value = Nothing
                ' Columns 2 to 6 exist only once Button1_Click has run.
                If Me.DataGridView1.ColumnCount = 2 Then Continue For
                Me.DataGridView1.Rows(i).Cells(2).Value = Nothing
                Me.DataGridView1.Rows(i).Cells(3).Value = Nothing
                Me.DataGridView1.Rows(i).Cells(4).Value = Nothing
                Me.DataGridView1.Rows(i).Cells(5).Value = Nothing
                Me.DataGridView1.Rows(i).Cells(6).Value = Nothing
            Next

            ' The sums row from Button1_Click sits directly above the new-row placeholder that was
            ' just restored.
            If sumy Then Me.DataGridView1.Rows.RemoveAt(DataGridView1.Rows.Count - 2)
        Else
            ' Removes every row, the sums row included; with row adding already back on, the grid
            ' still shows its empty placeholder row.
            Me.DataGridView1.Rows.Clear()
        End If

        ' Every result label is reset, so a Button3_Click before the next calculation logs these
        ' zero placeholders.
        Me.srednia_prognoz.Text = "0"
        Me.ipw.Text = "0"
        Me._IE.Text = "0"
        Me.srednia_danych.Text = "0"
        Me.s_bezdaszka.Text = "0"
        Me.s_zdaszkiem.Text = "0"
        Me.ry.Text = "0"
        Me.Theil.Text = "0"
        Me.theil1.Text = "0"
        Me.theil2.Text = "0"
        Me.theil3.Text = "0"
        Me.proctheil1.Text = "00,00"
        Me.proctheil2.Text = "00,00"
        Me.proctheil3.Text = "00,00"
        Me.wynik.Text = "0"
        Me.pierTheila.Text = "00,0000"
        Me.przebl.Text = "00,00"
    End Sub
    ''' <summary>
    ''' Runs the whole calculation. Column 0 holds actuals y and column 1 forecasts y*, and only
    ''' rows with both take part. Theil receives Σ(y−y*)²/Σy², theil1 to theil3 its bias, variance
    ''' and covariance parts, and the proctheil labels each part's share in percent.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        'przydzielenie zmiennych
        Dim licznik_IE, licznik_ipw, licznik_pustych As Integer
        Dim pustych As Integer
        Dim srednia_prognoz_wyg As Double
        Dim srednia_danych As Double
        Dim suma_1, suma_2 As Double
        Dim suma_33 As Double

        Dim skladnik1, skladnik2, skladnik3 As Double
        Dim sumaS1 As Double
        Dim suma_3 As Double
        Dim wynik As Double
        ' Row adding still off means a run without a reset left its sums row last; it goes, so
        ' that it counts as no data row below.
        If Me.DataGridView1.AllowUserToAddRows = False Then Me.DataGridView1.Rows.RemoveAt(Me.DataGridView1.Rows.Count - 1)
        'nie pozwala na dodanie rzedow w tabeli
        Me.DataGridView1.AllowUserToAddRows = False
        'dodanie kolumn
        If Me.DataGridView1.ColumnCount = 2 Then
            ' Raising ColumnCount from 2 appends five text columns. The check means this happens
            ' on the first run only, and later runs overwrite the same cells. The columns are
            ' read-only so derived values cannot be edited.
            Me.DataGridView1.ColumnCount = 7
            Me.DataGridView1.Columns(2).Name = "(yt-y*t)^2"
            Me.DataGridView1.Columns(2).ReadOnly = True
            Me.DataGridView1.Columns(3).Name = "yt^2"
            Me.DataGridView1.Columns(3).ReadOnly = True
            Me.DataGridView1.Columns(4).Name = "(yt-śy)^2"
            Me.DataGridView1.Columns(4).ReadOnly = True
            Me.DataGridView1.Columns(5).Name = "(y*t-śy*)^2"
            Me.DataGridView1.Columns(5).ReadOnly = True
            Me.DataGridView1.Columns(6).Name = "(yt-śy)*(y*t-śy*)"
            Me.DataGridView1.Columns(6).ReadOnly = True
        End If
        'ustawienie zmiennych na zero
        suma_1 = 0
        suma_2 = 0
        srednia_danych = 0
        srednia_prognoz_wyg = 0
        skladnik1 = 0
        skladnik2 = 0
        skladnik3 = 0
        wynik = 0
        sumaS1 = 0
        suma_3 = 0
        suma_33 = 0
        licznik_IE = 0
        licznik_ipw = 0
        licznik_pustych = 0

        'obliczanie IE - do sredniej przeliczonej na podstawie danej historycznej
        For i = 0 To Me.DataGridView1.Rows.Count - 1
            ' A row missing either y or y* gets an empty cell here, and the sums below treat that
            ' empty cell as zero.
            If Me.DataGridView1.Rows.Item(i).Cells(1).Value = Nothing Or Me.DataGridView1.Rows.Item(i).Cells(0).Value = Nothing Then
                Me.DataGridView1.Rows(i).Cells(2).Value = Nothing
            Else
                ' Cell values are Objects, usually pasted or typed text, so this arithmetic is
                ' late-bound and converts the text to numbers before subtracting.
                Me.DataGridView1.Rows(i).Cells(2).Value = (Me.DataGridView1.Rows.Item(i).Cells(0).Value - Me.DataGridView1.Rows.Item(i).Cells(1).Value) ^ 2
            End If
        Next
        'obliczanie pierwiastków - do przeliczenia średnich
        For i = 0 To Me.DataGridView1.Rows.Count - 1
            ' Σy² takes y only from rows that also have a forecast, so the denominator covers the
            ' same rows as the error sum.
            If Me.DataGridView1.Rows.Item(i).Cells(0).Value = Nothing Or Me.DataGridView1.Rows.Item(i).Cells(1).Value = Nothing Then
                Me.DataGridView1.Rows(i).Cells(3).Value = Nothing
            Else
                Me.DataGridView1.Rows(i).Cells(3).Value = Me.DataGridView1.Rows.Item(i).Cells(0).Value ^ 2
            End If
        Next
        'obliczanie sumy kolumny z wyniku 1 do przeliczenia srednich
        For i = 0 To Me.DataGridView1.Rows.Count - 1
            suma_1 = suma_1 + Me.DataGridView1.Rows.Item(i).Cells(2).Value
        Next
        'obliczanie sumy kolumny z wyniku 2 do przeliczenia srednich
        For i = 0 To Me.DataGridView1.Rows.Count - 1
            suma_2 = suma_2 + Me.DataGridView1.Rows.Item(i).Cells(3).Value
        Next

        ' With row adding off, the added row is last. From here on every Count - 1 index means
        ' this sums row, and every loop ending at Count - 2 stops just above it.
        Me.DataGridView1.Rows.Add()
        Me.DataGridView1.Rows.Item(Me.DataGridView1.Rows.Count - 1).Cells(2).Value = suma_1
        Me.DataGridView1.Rows.Item(Me.DataGridView1.Rows.Count - 1).Cells(2).Style.BackColor = Color.Red
        Me.DataGridView1.Rows.Item(Me.DataGridView1.Rows.Count - 1).Cells(3).Value = suma_2
        Me.DataGridView1.Rows.Item(Me.DataGridView1.Rows.Count - 1).Cells(3).Style.BackColor = Color.Red

        'ilosc IE
        For i = 0 To Me.DataGridView1.Rows.Count - 2
            If Me.DataGridView1.Rows.Item(i).Cells(0).Value = Nothing Then
            Else
                licznik_IE = licznik_IE + 1
            End If
        Next
        Me._IE.Text = licznik_IE
        'ilosc ipw
        For i = 0 To Me.DataGridView1.Rows.Count - 2
            If Me.DataGridView1.Rows.Item(i).Cells(1).Value = Nothing Or Me.DataGridView1.Rows.Item(i).Cells(0).Value = Nothing Then
            Else
                licznik_ipw = licznik_ipw + 1
            End If
        Next
        Me.ipw.Text = licznik_ipw
        'ilosc pustych kolumn
        For i = 0 To Me.DataGridView1.Rows.Count - 2
            ' Counts rows with no actual value; together with pustych this trims the averaging
            ' range below.
            If Me.DataGridView1.Rows.Item(i).Cells(0).Value = Nothing Or Me.DataGridView1.Rows.Item(i).Cells(0).Value = "" Then licznik_pustych = licznik_pustych + 1
        Next

        ' pustych counts rows without a forecast. The averaging loops assume these empty forecasts
        ' sit at the top of the table, as the indent option of the paste routes produces, and that
        ' empty actuals sit at the bottom.
        pustych = 0
        For i = 0 To Me.DataGridView1.Rows.Count - 2
            If Me.DataGridView1.Rows.Item(i).Cells(1).Value = Nothing Or Me.DataGridView1.Rows.Item(i).Cells(1).Value = "" Then
                pustych = pustych + 1
            End If
        Next

        'srednia danej historycznej
        For i = pustych To Me.DataGridView1.Rows.Count - 2 - licznik_pustych
            srednia_danych = srednia_danych + Me.DataGridView1.Rows.Item(i).Cells(0).Value
        Next
        ' The mean is taken over the paired rows. With no paired rows this is a Double division of
        ' 0 by 0, which gives NaN.
        srednia_danych = srednia_danych / licznik_ipw
        'srednia z prognoz wygasłych

        For i = pustych To Me.DataGridView1.Rows.Count - licznik_pustych - 2
            srednia_prognoz_wyg = srednia_prognoz_wyg + Me.DataGridView1.Rows.Item(i).Cells(1).Value
            ' The blue colour marks exactly the forecast cells that enter the forecast average.
            Me.DataGridView1.Rows(i).Cells(1).Style.BackColor = Color.SkyBlue
        Next
        srednia_prognoz_wyg = srednia_prognoz_wyg / licznik_ipw

        Me.srednia_prognoz.Text = srednia_prognoz_wyg
        Me.srednia_danych.Text = srednia_danych

        ' Column 4 is (y − ȳ)². The sums row has no y or y*, so its cell is cleared here and adds
        ' zero to suma_3 before the total is written into it.
        For i = 0 To Me.DataGridView1.Rows.Count - 1
            If Me.DataGridView1.Rows.Item(i).Cells(1).Value = Nothing Or Me.DataGridView1.Rows.Item(i).Cells(0).Value = Nothing Then
                Me.DataGridView1.Rows(i).Cells(4).Value = Nothing
            Else
                Me.DataGridView1.Rows(i).Cells(4).Value = (Me.DataGridView1.Rows.Item(i).Cells(0).Value - srednia_danych) ^ 2
            End If
        Next
        'obliczanie sumy kolumny z wyniku 3 do przeliczenia srednich
        For i = 0 To Me.DataGridView1.Rows.Count - 1
            suma_3 = suma_3 + Me.DataGridView1.Rows.Item(i).Cells(4).Value
        Next

        'sumy
        Me.DataGridView1.Rows.Item(Me.DataGridView1.Rows.Count - 1).Cells(4).Value = suma_3
        Me.DataGridView1.Rows.Item(Me.DataGridView1.Rows.Count - 1).Cells(4).Style.BackColor = Color.Red

        For i = 0 To Me.DataGridView1.Rows.Count - 1
            If Me.DataGridView1.Rows.Item(i).Cells(1).Value = Nothing Or Me.DataGridView1.Rows.Item(i).Cells(0).Value = Nothing Then
                Me.DataGridView1.Rows(i).Cells(5).Value = Nothing
            Else
                ' Column 5 is (y* − ȳ*)², the spread of the forecasts around their own mean; the
                ' sums row again adds zero.
                Me.DataGridView1.Rows(i).Cells(5).Value = (Me.DataGridView1.Rows.Item(i).Cells(1).Value - srednia_prognoz_wyg) ^ 2
            End If
        Next
        For i = 0 To Me.DataGridView1.Rows.Count - 1
            suma_33 = suma_33 + Me.DataGridView1.Rows.Item(i).Cells(5).Value
        Next

        'sumy
        Me.DataGridView1.Rows.Item(Me.DataGridView1.Rows.Count - 1).Cells(5).Value = suma_33
        Me.DataGridView1.Rows.Item(Me.DataGridView1.Rows.Count - 1).Cells(5).Style.BackColor = Color.Red
        'Theil
        Me.Theil.Text = suma_1 / suma_2
        'licznik 1.)
        skladnik1 = licznik_ipw * ((srednia_danych - srednia_prognoz_wyg) ^ 2) / suma_2
        Me.theil1.Text = licznik_ipw * ((srednia_danych - srednia_prognoz_wyg) ^ 2) / suma_2

        'licznik 2.) SD
        Me.s_bezdaszka.Text = Math.Sqrt(suma_3 / licznik_ipw)
        'licznik 3.) SP
        Me.s_zdaszkiem.Text = Math.Sqrt(suma_33 / licznik_ipw)

        ' Variance part n(S − S*)²/Σy². S and S* are read back from the label texts, so they go
        ' through a string conversion in the current culture.
        Me.theil2.Text = licznik_ipw * ((s_bezdaszka.Text - s_zdaszkiem.Text) ^ 2) / suma_2
        skladnik2 = licznik_ipw * ((s_bezdaszka.Text - s_zdaszkiem.Text) ^ 2) / suma_2


        For i = 0 To Me.DataGridView1.Rows.Count - 1
            If Me.DataGridView1.Rows.Item(i).Cells(1).Value = Nothing Or Me.DataGridView1.Rows.Item(i).Cells(0).Value = Nothing Then
                Me.DataGridView1.Rows(i).Cells(6).Value = Nothing
            Else
                ' Column 6 holds the cross products. Their sum divided by n is the covariance used
                ' for ry.
                Me.DataGridView1.Rows(i).Cells(6).Value = _
                    (Me.DataGridView1.Rows.Item(i).Cells(0).Value - srednia_danych) * (Me.DataGridView1.Rows.Item(i).Cells(1).Value - srednia_prognoz_wyg)
            End If
        Next
        For i = 0 To Me.DataGridView1.Rows.Count - 1
            sumaS1 = sumaS1 + Me.DataGridView1.Rows.Item(i).Cells(6).Value
        Next

        'sumy
        Me.DataGridView1.Rows.Item(Me.DataGridView1.Rows.Count - 1).Cells(6).Value = sumaS1
        Me.DataGridView1.Rows.Item(Me.DataGridView1.Rows.Count - 1).Cells(6).Style.BackColor = Color.Red

        'licznik 6.) ry
        Me.ry.Text = sumaS1 / licznik_ipw / (s_bezdaszka.Text * s_zdaszkiem.Text)
        'licznik 3.)
        Me.theil3.Text = 2 * licznik_ipw * s_bezdaszka.Text * s_zdaszkiem.Text * (1 - ry.Text) / suma_2
        skladnik3 = 2 * licznik_ipw * s_bezdaszka.Text * s_zdaszkiem.Text * (1 - ry.Text) / suma_2

        'wynik
        wynik = skladnik1 + skladnik2 + skladnik3
        Me.wynik.Text = wynik

        'obliczam procentowy udzial sladnika L,D i R
        Me.proctheil1.Text = Math.Round(skladnik1 / wynik * 100, 2)
        Me.proctheil2.Text = Math.Round(skladnik2 / wynik * 100, 2)
        ' The third share is the remainder, so the three shares always total 100 after rounding;
        ' for example 33.33 and 33.33 leave 33.34. The label texts convert back to numbers for
        ' this subtraction.
        Me.proctheil3.Text = 100 - proctheil1.Text - proctheil2.Text
        'obliczam pierwiastek wspołczynnika theila
        Me.pierTheila.Text = Math.Round(Math.Sqrt(Me.Theil.Text), 4)
        ' obliczam przeciętny błąd liczby
        Me.przebl.Text = Math.Round(pierTheila.Text * 100, 2)
    End Sub

    ''' <summary>
    ''' Appends the label results as one log row in DataGridView2, numbered by that grid's row
    ''' count. It copies the label texts, so it records whatever the last calculation or reset left
    ''' there.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Me.DataGridView2.Rows.Add()
        Me.DataGridView2.Rows(Me.DataGridView2.Rows.Count - 1).Cells(0).Value = DataGridView2.Rows.Count
        Me.DataGridView2.Rows(Me.DataGridView2.Rows.Count - 1).Cells(1).Value = Theil.Text
        Me.DataGridView2.Rows(Me.DataGridView2.Rows.Count - 1).Cells(2).Value = przebl.Text & " %"
        Me.DataGridView2.Rows(Me.DataGridView2.Rows.Count - 1).Cells(3).Value = proctheil1.Text & " %"
        Me.DataGridView2.Rows(Me.DataGridView2.Rows.Count - 1).Cells(4).Value = proctheil2.Text & " %"
        Me.DataGridView2.Rows(Me.DataGridView2.Rows.Count - 1).Cells(5).Value = proctheil3.Text & " %"
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://forecast-tools.example")
    End Sub
    ''' <summary>
    ''' Accepting only the text format makes a drop a copy. Any other data shows the no-drop cursor,
    ''' and DataGridView1_DragDrop is not raised.
    ''' </summary>
    Private Sub DataGridView1_DragEnter(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.DragEventArgs) _
    Handles DataGridView1.DragEnter

        If e.Data.GetDataPresent("Text") Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    ''' <summary>
    ''' Pastes dropped text, such as a block dragged from a spreadsheet, into the grid after asking
    ''' for the target column. The steps match the paste code in menuChoice and DataGridView1_KeyUp.
    ''' </summary>
    Private Sub DataGridView1_DragDrop(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.DragEventArgs) _
    Handles DataGridView1.DragDrop

        Dim excelData As String
        Dim line() As String 'tablica przechowująca poszczególne dane z linii

        excelData = e.Data.GetData("Text").ToString
        ' Each line becomes one row. A trailing line break leaves a final empty entry, which the
        ' loops skip; for example "1" CRLF "2" CRLF splits into three entries, the last one empty.
        line = excelData.Split({System.Environment.NewLine}, StringSplitOptions.None) 'rozdzielenie danych z nowych linii

pytanie_o_kolumne:
        Dim komorka As String

        ' Control jumps back to the label until the answer is numeric and between 0 and 2. An
        ' empty answer, which InputBox also returns on Cancel, asks again.
        komorka = InputBox("W którą kolumnę chcesz wstawić nowe dane? " + vbCrLf + "0-pierwsza kolumna z lewej" + vbCrLf + "1-druga kolumna z lewej" + vbCrLf + "2-dwie kolumny." + vbCrLf)

        If IsNumeric(komorka) = True Then

            ' A fractional answer in range, such as 0.5, passes this check but matches none of the
            ' three branches, so nothing is pasted.
            If komorka <> "" And CDbl(komorka) >= 0 And CDbl(komorka) <= 2 Then
                Dim kolumna As Integer

                If CDbl(komorka) = 0 Then
                    kolumna = Convert.ToInt32(komorka)
                    For i = 0 To line.Length - 1
                        If line(i) <> "" Then
                            ' With row adding on, rows 0 to Count − 2 are data and the last row is
                            ' the placeholder. When line i has no row yet, Rows.Add inserts one
                            ' before the placeholder. Empty lines are skipped but i still
                            ' advances, so blank lines keep their position.
                            If DataGridView1.Rows.Count - 2 < i Then
                                DataGridView1.Rows.Add()
                                DataGridView1.Rows(i).Cells(kolumna).Value = line(i)
                            Else
                                DataGridView1.Rows(i).Cells(kolumna).Value = line(i)
                            End If
                        End If
                    Next

                ElseIf CDbl(komorka) = 1 Then
                    Dim wcięcie As String

                    ' The indent shifts the forecast down so it starts beside a later actual
                    ' value. Button1_Click counts the resulting empty forecast cells at the top as
                    ' pustych and leaves them out of the averages.
                    wcięcie = InputBox("Wpisz wielkość wcięcia." & vbCrLf & _
                                        " (Tylko jeśli kopiujesz dane z Excela)", _
                                        "Wielkosc wciecia")
                    'gdy uzytkwonik klikną przycisk anuluj w oknie wprowadzania wbiecia
                    If (IsNumeric(wcięcie) = False) Then
                        ' Assigning 0 to the String stores "0", so the CDbl calls below read it as
                        ' no shift.
                        wcięcie = 0
                    End If
                    'uzupełnienie pierwszej kolumny DG1 wartościami wcięcia.  Jeśli     -1 to i bez tego jest to wyjdzie zero
                    For i As Integer = 0 To CDbl(wcięcie) - 1
                        If DataGridView1.Rows.Count - 2 < i Then
                            DataGridView1.Rows.Add()
                        End If
                    Next

                    kolumna = Convert.ToInt32(komorka)
                    For i = 0 To line.Length - 1
                        If line(i) <> "" Then

                            If DataGridView1.Rows.Count - 2 < i + CDbl(wcięcie) Then 'jesli w datagridzie brakuje wiersza to dodaje 
                                DataGridView1.Rows.Add()
                                DataGridView1.Rows(i + CDbl(wcięcie)).Cells(kolumna).Value = line(i)
                            Else
                                DataGridView1.Rows(i + CDbl(wcięcie)).Cells(kolumna).Value = line(i)
                            End If
                        End If


                    Next
                ElseIf CDbl(komorka) = 2 Then
                    For i = 0 To line.Length - 1
                        If line(i) <> "" Then
                            Dim data As String()
                            ' Two-column mode expects actual and forecast on each line, separated
                            ' by a tab as spreadsheet copies are. The first piece goes to column 0
                            ' and the second to column 1.
                            data = line(i).Split({vbTab}, StringSplitOptions.None)
                            If DataGridView1.Rows.Count - 2 < i Then
                                DataGridView1.Rows.Add()
                                DataGridView1.Rows(i).Cells(0).Value = data(0)
                                DataGridView1.Rows(i).Cells(1).Value = data(1)
                            Else
                                DataGridView1.Rows(i).Cells(0).Value = data(0)
                                DataGridView1.Rows(i).Cells(1).Value = data(1)
                            End If


                        End If
                    Next
                End If
            Else
                GoTo pytanie_o_kolumne
            End If
        Else
            GoTo pytanie_o_kolumne
        End If


    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        ' Shows the default Form2 instance that Visual Basic provides for the form class.
        Form2.Show()
    End Sub
    Private Sub DataGridView1_MouseUp(ByVal sender As Object, _
 ByVal e As System.Windows.Forms.MouseEventArgs) _
 Handles DataGridView1.MouseUp

        ' Only a right click opens the menu. A new menu is built on each click, the previous one
        ' is disposed, and the Tag of each item picks the action in menuChoice.
        If e.Button <> MouseButtons.Right Then Exit Sub
        Dim mnu As New ContextMenuStrip ' tworzenie nowej zmiennej oznaczającej menu kontekstowe
        If menu_kontekstowe IsNot Nothing Then menu_kontekstowe.Dispose()
        menu_kontekstowe = mnu
        Dim tsi As ToolStripItem ' tworzenie zmiennej z pozycją w meni
        'dodanie
        tsi = mnu.Items.Add("Wklej") 'dodanie do menu liste pozycji
        tsi.Tag = 1 ' przypisanie unikalnego numeru identyfikującego pozycje
        AddHandler tsi.Click, AddressOf menuChoice ' przypisanie metody wykonawczej dla danej funkcji z menu
        'dodanie
        tsi = mnu.Items.Add("Kopiuj") 'dodanie do menu liste pozycji
        tsi.Tag = 2 ' przypisanie unikalnego numeru identyfikującego pozycje
        AddHandler tsi.Click, AddressOf menuChoice ' przypisanie metody wykonawczej dla danej funkcji z menu

        ' e.Location is relative to the grid, so the menu opens where the button was released.
        mnu.Show(Me.DataGridView1, e.Location)
    End Sub

    ''' <summary>
    ''' Case 1 pastes like the drop handler but asks for a separator first. The Ctrl+V branch in
    ''' DataGridView1_KeyUp repeats the same steps, so a change here belongs there too.
    ''' </summary>
    Private Sub menuChoice(sender As Object, e As EventArgs)
        ' klikniecia pozycji w menu
        Dim tsi As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
        ' Tag holds the Integer set when the menu was built: 1 pastes and 2 copies.
        Select Case CInt(tsi.Tag) 'wykonanie metody w zaleznosci od numeru unikatowego tsi.Tag
            Case 1 'wklejanie danych
                If Clipboard.ContainsText() Then
                    Dim excelData As String 'tablica przechowująca pobrane dane z clipboard
                    excelData = Clipboard.GetText 'skopiowanie danych z clipboard
                    ' An empty answer splits the clipboard text at line breaks. Any other answer
                    ' is used as the splitting string instead of line breaks.
                    Dim separatorChar = InputBox("Wprowadź znak separatora. (pozostawienie pustego pola oznacza użycie tabulatora)") 'ustawienie separatora znaków
                    Dim line() As String 'tablica przechowująca poszczególne dane z linii
                    If separatorChar = "" Then
                        line = excelData.Split({System.Environment.NewLine}, StringSplitOptions.None) 'rozdzielenie danych z nowych linii
                    Else
                        line = excelData.Split({separatorChar}, StringSplitOptions.None) 'rozdzielenie danych separadem
                    End If

                    Dim komorka As String
pytanie_o_kolumne:
                    ' The jump label sits after the separator prompt, so a bad answer repeats only
                    ' the column question.
                    komorka = InputBox("W którą kolumnę chcesz wstawić nowe dane? " + vbCrLf + "0-pierwsza kolumna z lewej" + vbCrLf + "1-druga kolumna z lewej" + vbCrLf + "2-dwie kolumny." + vbCrLf)

                    If IsNumeric(komorka) = True Then

                        If (komorka <> "") And (CDbl(komorka) >= 0) And (CDbl(komorka) <= 2) Then
                            Dim kolumna As Integer 'zmienna do wstawienia danych w odpowiednią kolumne

                            If (CDbl(komorka) = 0) Then
                                kolumna = Convert.ToInt32(komorka) 'wklejanie danych do pierwszej kolumny dgv
                                For i = 0 To line.Length - 1
                                    If (line(i) <> "") Then
                                        ' Same row placement as the drop handler: missing rows are
                                        ' inserted before the placeholder, and skipped empty
                                        ' entries keep their index.
                                        If DataGridView1.Rows.Count - 2 < i Then
                                            DataGridView1.Rows.Add()
                                            DataGridView1.Rows(i).Cells(kolumna).Value = line(i)
                                        Else
                                            DataGridView1.Rows(i).Cells(kolumna).Value = line(i)
                                        End If
                                    End If
                                Next

                            ElseIf CDbl(komorka) = 1 Then
                                'wklejanie danych do pierwszej kolumny dgv
                                Dim wcięcie As String

                                wcięcie = InputBox("Wpisz wielkość wcięcia." + vbCrLf + _
                                                    " (Tylko jeśli kopiujesz dane z Excela)", _
                                                    "Wielkosc wciecia")
                                'gdy uzytkwonik klikną przycisk anuluj w oknie wprowadzania wbiecia
                                If IsNumeric(wcięcie) = False Then
                                    wcięcie = 0
                                End If
                                'uzupełnienie pierwszej kolumny DG1 wartościami wcięcia.  Jeśli -1 to i bez tego jest to wyjdzie zero
                                For i As Integer = 0 To CDbl(wcięcie) - 1
                                    If DataGridView1.Rows.Count - 2 < i Then
                                        DataGridView1.Rows.Add()
                                    End If
                                Next

                                kolumna = Convert.ToInt32(komorka) 'wklejanie danych do pierwszej kolumny dgv
                                For i = 0 To line.Length - 1
                                    If (line(i) <> "") Then

                                        ' Example: an indent of 2 puts entry 0 in row 2, with rows
                                        ' 0 and 1 created by the loop above.
                                        If DataGridView1.Rows.Count - 2 < i + CDbl(wcięcie) Then 'jesli w datagridzie brakuje wiersza to dodaje 
                                            DataGridView1.Rows.Add()
                                            DataGridView1.Rows(i + CDbl(wcięcie)).Cells(kolumna).Value = line(i)

                                        Else
                                            DataGridView1.Rows(i + CDbl(wcięcie)).Cells(kolumna).Value = line(i)

                                        End If

                                    End If

                                Next

                            ElseIf CDbl(komorka) = 2 Then
                                'wklejanie danych do dwóch kolumn dgv
                                For i = 0 To line.Length - 1
                                    If (line(i) <> "") Then
                                        Dim data As String() 'zmienna przechowująca dane z jednej linii.
                                        ' Each entry is split at tabs into actual and forecast.
                                        ' With a custom separator the entries are the pieces
                                        ' between separators, not lines.
                                        data = line(i).Split({vbTab}, StringSplitOptions.None)
                                        If DataGridView1.Rows.Count - 2 < i Then
                                            DataGridView1.Rows.Add()
                                            DataGridView1.Rows(i).Cells(0).Value = data(0)
                                            DataGridView1.Rows(i).Cells(1).Value = data(1)
                                        Else
                                            DataGridView1.Rows(i).Cells(0).Value = data(0)
                                            DataGridView1.Rows(i).Cells(1).Value = data(1)
                                        End If


                                    End If

                                Next
                            End If
                        Else
                            GoTo pytanie_o_kolumne
                        End If
                    Else
                        GoTo pytanie_o_kolumne
                    End If
                End If

            Case 2
                Try
                    ' GetClipboardContent packs the selected cells; ExternalException signals that
                    ' the clipboard could not be opened.
                    Clipboard.SetDataObject(Me.DataGridView1.GetClipboardContent)
                Catch ex As ExternalException
                    MsgBox("The Clipboard could not be accessed. Please try again.")
                End Try
        End Select
    End Sub
    ''' <summary>
    ''' Handles Ctrl+C and Ctrl+V on the grid. The ModifierKeys test is an equality, so it matches
    ''' Ctrl alone, and combinations such as Ctrl+Shift+V do nothing here.
    ''' </summary>
    Private Sub DataGridView1_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyUp
        ' wklejanie

        If Control.ModifierKeys = Keys.Control Then

            Select Case e.KeyCode

                Case Keys.X
                    ' Ctrl+X is caught and does nothing.
                    Exit Select

                Case Keys.C ' Copy data to clipboard.
                    ' Copying happens only when at least one cell is selected.
                    If (Me.DataGridView1.GetCellCount(DataGridViewElementStates.Selected) > 0) Then
                        Try
                            Clipboard.SetDataObject(Me.DataGridView1.GetClipboardContent)
                        Catch ex As ExternalException
                            MsgBox("The Clipboard could not be accessed. Please try again.")
                        End Try

                    End If
                    Exit Select


                Case Keys.V
                    ' From here on the steps match case 1 of menuChoice, prompts included.
                    If Clipboard.ContainsText() Then
                        Dim excelData As String 'tablica przechowująca pobrane dane z clipboard
                        excelData = Clipboard.GetText 'skopiowanie danych z clipboard
                        Dim separatorChar = InputBox("Wprowadź znak separatora. (pozostawienie pustego pola oznacza użycie tabulatora)") 'ustawienie separatora znaków
                        Dim line() As String 'tablica przechowująca poszczególne dane z linii
                        If separatorChar = "" Then
                            line = excelData.Split({System.Environment.NewLine}, StringSplitOptions.None) 'rozdzielenie danych z nowych linii
                        Else
                            line = excelData.Split({separatorChar}, StringSplitOptions.None) 'rozdzielenie danych separadem
                        End If

                        Dim komorka As String
pytanie_o_kolumne:
                        komorka = InputBox("W którą kolumnę chcesz wstawić nowe dane? " + vbCrLf + "0-pierwsza kolumna z lewej" + vbCrLf + "1-druga kolumna z lewej" + vbCrLf + "2-dwie kolumny." + vbCrLf)

                        If IsNumeric(komorka) = True Then

                            If (komorka <> "") And (CDbl(komorka) >= 0) And (CDbl(komorka) <= 2) Then
                                Dim kolumna As Integer 'zmienna do wstawienia danych w odpowiednią kolumne

                                If (CDbl(komorka) = 0) Then
                                    kolumna = Convert.ToInt32(komorka) 'wklejanie danych do pierwszej kolumny dgv
                                    For i = 0 To line.Length - 1
                                        If (line(i) <> "") Then
                                            If DataGridView1.Rows.Count - 2 < i Then
                                                DataGridView1.Rows.Add()
                                                DataGridView1.Rows(i).Cells(kolumna).Value = line(i)
                                            Else
                                                DataGridView1.Rows(i).Cells(kolumna).Value = line(i)
                                            End If
                                        End If
                                    Next

                                ElseIf CDbl(komorka) = 1 Then
                                    'wklejanie danych do pierwszej kolumny dgv
                                    Dim wcięcie As String

                                    wcięcie = InputBox("Wpisz wielkość wcięcia." + vbCrLf + _
                                                    " (Tylko jeśli kopiujesz dane z Excela)", _
                                                    "Wielkosc wciecia")
                                    'gdy uzytkwonik klikną przycisk anuluj w oknie wprowadzania wbiecia
                                    If IsNumeric(wcięcie) = False Then
                                        wcięcie = 0
                                    End If
                                    'uzupełnienie pierwszej kolumny DG1 wartościami wcięcia.  Jeśli -1 to i bez tego jest to wyjdzie zero
                                    For i As Integer = 0 To CDbl(wcięcie) - 1
                                        If DataGridView1.Rows.Count - 2 < i Then
                                            DataGridView1.Rows.Add()
                                        End If
                                    Next

                                    kolumna = Convert.ToInt32(komorka) 'wklejanie danych do pierwszej kolumny dgv
                                    For i = 0 To line.Length - 1
                                        If (line(i) <> "") Then

                                            If DataGridView1.Rows.Count - 2 < i + CDbl(wcięcie) Then 'jesli w datagridzie brakuje wiersza to dodaje 
                                                DataGridView1.Rows.Add()
                                                DataGridView1.Rows(i + CDbl(wcięcie)).Cells(kolumna).Value = line(i)

                                            Else
                                                DataGridView1.Rows(i + CDbl(wcięcie)).Cells(kolumna).Value = line(i)

                                            End If

                                        End If

                                    Next

                                ElseIf CDbl(komorka) = 2 Then
                                    'wklejanie danych do dwóch kolumn dgv
                                    For i = 0 To line.Length - 1
                                        If (line(i) <> "") Then
                                            Dim data As String() 'zmienna przechowująca dane z jednej linii.
                                            data = line(i).Split({vbTab}, StringSplitOptions.None)
                                            If DataGridView1.Rows.Count - 2 < i Then
                                                DataGridView1.Rows.Add()
                                                DataGridView1.Rows(i).Cells(0).Value = data(0)
                                                DataGridView1.Rows(i).Cells(1).Value = data(1)
                                            Else
                                                DataGridView1.Rows(i).Cells(0).Value = data(0)
                                                DataGridView1.Rows(i).Cells(1).Value = data(1)
                                            End If


                                        End If

                                    Next
                                End If
                            Else
                                GoTo pytanie_o_kolumne
                            End If
                        Else
                            GoTo pytanie_o_kolumne
                        End If
                    End If
                    Exit Select
            End Select
        End If
    End Sub
End Class
