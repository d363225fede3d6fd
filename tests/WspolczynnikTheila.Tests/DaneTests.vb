Imports System.Reflection

' Drop, paste and copy on the data grid; the InputBox prompts are answered by a timer.
Partial Public Class Form1Tests

    ' Answers each prompt that opens, in order, with the next answer, and presses its OK button.
    Private Function Odpowiadaj(ParamArray odpowiedzi() As String) As Timer
        ' Answers are handed out in the order given. If more prompts open than there are answers,
        ' Dequeue throws inside the tick handler.
        Dim kolejka As New Queue(Of String)(odpowiedzi)
        ' Holds the prompt answered last. A prompt that is still visible while it closes is then
        ' not answered a second time; the next prompt is a new Form instance and passes the check.
        Dim ostatnia As Form = Nothing
        ' A Windows Forms Timer ticks on the UI thread, so it still fires while a modal prompt
        ' runs its own message loop inside the handler under test.
        Dim zegar As New Timer With {.Interval = 50}
        AddHandler zegar.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If f.Visible AndAlso f IsNot ostatnia AndAlso f.AcceptButton IsNot Nothing Then
                                           ostatnia = f
                                           ' Single assumes the prompt has exactly one TextBox.
                                           f.Controls.OfType(Of TextBox)().Single().Text = kolejka.Dequeue()
                                           f.AcceptButton.PerformClick()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        zegar.Start()
        Return zegar
    End Function

    Private Sub Upusc(tekst As String, ParamArray odpowiedzi() As String)
        Dim zegar = Odpowiadaj(odpowiedzi)
        Dim dane As New DataObject(DataFormats.Text, tekst)
        ' OnDragDrop is protected, so it is invoked through reflection to raise DragDrop with text
        ' data and the Copy effect, without a real drag.
        GetType(Control).GetMethod("OnDragDrop", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(
            okno.DataGridView1, {New DragEventArgs(dane, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)})
        zegar.Stop()
    End Sub

    ' Catches the context menu that a right click on the grid builds and shows.
    Private Class Przechwyt
        Implements IMessageFilter
        Public Menu As ContextMenuStrip

        Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            ' Every message pumped by the application passes through here. The menu is recorded
            ' from a message whose window is a ContextMenuStrip, and returning False lets the
            ' message be dispatched as usual.
            If TypeOf Control.FromHandle(m.HWnd) Is ContextMenuStrip Then Menu = Control.FromHandle(m.HWnd)
            Return False
        End Function
    End Class

    Private Sub WybierzZMenu(pozycja As String, ParamArray odpowiedzi() As String)
        Dim przechwyt As New Przechwyt
        Application.AddMessageFilter(przechwyt)
        GetType(Control).GetMethod("OnMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(
            okno.DataGridView1, {New MouseEventArgs(MouseButtons.Right, 1, 20, 20, 0)})
        ' Pumps the messages of the menu that was just shown so that the filter can see them
        ' before it is removed.
        Application.DoEvents()
        Application.RemoveMessageFilter(przechwyt)
        Dim zegar = Odpowiadaj(odpowiedzi)
        ' Menu stays Nothing if no menu was shown, and Single needs exactly one item with this
        ' text.
        przechwyt.Menu.Items.Cast(Of ToolStripItem)().Single(Function(p) p.Text = pozycja).PerformClick()
        zegar.Stop()
    End Sub

    ''' <summary>
    ''' Skips the placeholder new row, so only rows holding data are returned.
    ''' </summary>
    Private Function Kolumna(numer As Integer) As Object()
        Return okno.DataGridView1.Rows.Cast(Of DataGridViewRow)().Where(Function(w) Not w.IsNewRow).
            Select(Function(w) w.Cells(numer).Value).ToArray()
    End Function

    <Fact>
    Public Sub Upuszczenie_wstawia_dane_do_wybranej_kolumny()
        Upusc("2" & vbLf & "4" & vbLf, "0")
        Assert.Equal({"2", "4"}, Kolumna(0))
        Upusc("3" & vbLf & "5", "1", "2")
        ' The answers "1" and "2" put 3 and 5 into column 1 starting at the third row, leaving the
        ' first two rows of that column empty.
        Assert.Equal({Nothing, Nothing, "3", "5"}, Kolumna(1))
        ' Tab splits each line across columns 0 and 1. The first two rows are overwritten and the
        ' third and fourth are left as they were.
        Upusc("7" & vbTab & "8" & vbLf & "9" & vbTab & "1", "2")
        Assert.Equal({"7", "9", Nothing, Nothing}, Kolumna(0))
        Assert.Equal({"8", "1", "3", "5"}, Kolumna(1))
    End Sub

    <Fact>
    Public Sub Upuszczenie_pyta_ponownie_o_zla_kolumne()
        ' "3" and "x" are given first, yet the data still lands in column 0 after "0", so the
        ' prompt must repeat until it gets an accepted answer.
        Upusc("2" & vbLf & "4", "3", "x", "0")
        Assert.Equal({"2", "4"}, Kolumna(0))
    End Sub

    <Fact>
    Public Sub Wklej_z_menu_dzieli_na_wiersze_lub_separatorem()
        Clipboard.SetText("2" & vbLf & "4")
        ' An empty separator answer splits the text at line breaks.
        WybierzZMenu("Wklej", "", "0")
        Assert.Equal({"2", "4"}, Kolumna(0))
        Clipboard.SetText("3;5;7")
        WybierzZMenu("Wklej", ";", "1", "0")
        Assert.Equal({"3", "5", "7"}, Kolumna(1))
    End Sub

    <Fact>
    Public Sub Kopiuj_z_menu_przenosi_zaznaczone_komorki_do_schowka()
        okno.DataGridView1.Rows.Add("2", "1")
        okno.DataGridView1.Rows.Add("4", "3")
        okno.DataGridView1.ClearSelection()
        okno.DataGridView1.Rows(1).Cells(0).Selected = True
        okno.DataGridView1.Rows(1).Cells(1).Selected = True
        ' The marker text proves that Kopiuj replaced the clipboard contents.
        Clipboard.SetText("nic")
        WybierzZMenu("Kopiuj")
        ' Cells of one row are joined by a tab. Trim drops any trailing line break.
        Assert.Equal("4" & vbTab & "3", Clipboard.GetText().Trim())
    End Sub
End Class
