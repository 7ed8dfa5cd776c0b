' Edits a list of 24-column records in ListView1 that is loaded from a pipe-separated text file
' and saved back to it. The fields Colonne1 to Colonne24 act as the editor for one row. Load fills
' ListView1, keeps the raw lines in GestionMaterielProduction, and reads a catalogue into
' ListView2 and the Colonne3 picker. Choosing a catalogue entry copies its values into the form,
' filters the loaded lines into ListView5 and totals them into StockEntre, StockSorti and EnStock,
' which the quantity handlers check against. Add and Modifier write the fields into ListView1,
' renumber every row and reset the editor; Save rewrites the file and reopens the form so
' everything is reloaded.
Partial Public Class AgricultureGestionMateriel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Path set in Load and reused by BtnSave, so Save writes back to the same file that was read.
    ''' </summary>
    Dim textfile1 As String
    ''' <summary>
    ''' Raw lines of the movements file, read once in Load; stock totals are built from these and
    ''' not from ListView1, so rows added or edited since loading count only after Save reopens the
    ''' form.
    ''' </summary>
    Dim GestionMaterielProduction As String()
    ''' <summary>
    ''' Used only by the Colonne3 handler; BtnAdd and BtnModifier declare their own local i, which
    ''' hides this one.
    ''' </summary>
    Dim i As Integer
    Dim item2 As ListViewItem

    Friend WithEvents Colonne14 As System.Windows.Forms.TextBox
    Friend WithEvents Colonne15 As System.Windows.Forms.TextBox
    Friend WithEvents Colonne16 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' EnStock, StockSorti, StockEntre and Alerte are filled by the Colonne3 handler; EnStock is
    ''' the upper bound that Colonne8 and Colonne15 are checked against.
    ''' </summary>
    Friend WithEvents EnStock As System.Windows.Forms.TextBox
    Friend WithEvents StockSorti As System.Windows.Forms.TextBox
    Friend WithEvents StockEntre As System.Windows.Forms.TextBox
    Friend WithEvents Alerte As System.Windows.Forms.TextBox
    Friend WithEvents Colonne18 As System.Windows.Forms.TextBox
    Friend WithEvents Colonne20 As System.Windows.Forms.TextBox
    Friend WithEvents Colonne19 As System.Windows.Forms.TextBox
    Friend WithEvents Colonne21 As System.Windows.Forms.ComboBox
    Friend WithEvents Colonne22 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Holds the movements whose designation matches the current Colonne3 choice; it is cleared and
    ''' rebuilt on each selection.
    ''' </summary>
    Friend WithEvents ListView5 As System.Windows.Forms.ListView
    Friend WithEvents Colonne23 As System.Windows.Forms.ComboBox
    Friend WithEvents Colonne24 As System.Windows.Forms.TextBox
    Friend WithEvents Colonne17 As System.Windows.Forms.TextBox

    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click

        Dim k As Integer = 0
        Dim i As Integer
        Dim j As ListViewItem
        ' With Option Strict off, i + "1" is a numeric sum, so this loop leaves Colonne1 equal to
        ' the row count when rows exist and unchanged when the list is empty; the renumbering
        ' below replaces it anyway.
        Dim number_of_rows As Integer = ListView1.Items.Count - 1
        For i = k To number_of_rows
            Colonne1.Text = (i + 1.ToString)
        Next


        If ListView1.Items.Count() = 0 Then

            ' Both branches append the same row: the Text plus 23 subitems in Colonne order, which
            ' is the layout BtnSave writes and ListView1_Click reads back.
            j = ListView1.Items.Add(Colonne1.Text)
            j.SubItems.Add(Colonne2.Text)
            j.SubItems.Add(Colonne3.Text)
            j.SubItems.Add(Colonne4.Text)
            j.SubItems.Add(Colonne5.Text)
            j.SubItems.Add(Colonne6.Text)
            j.SubItems.Add(Colonne7.Text)
            j.SubItems.Add(Colonne8.Text)
            j.SubItems.Add(Colonne9.Text)
            j.SubItems.Add(Colonne10.Text)
            j.SubItems.Add(Colonne11.Text)
            j.SubItems.Add(Colonne12.Text)
            j.SubItems.Add(Colonne13.Text)
            j.SubItems.Add(Colonne14.Text)
            j.SubItems.Add(Colonne15.Text)
            j.SubItems.Add(Colonne16.Text)
            j.SubItems.Add(Colonne17.Text)
            j.SubItems.Add(Colonne18.Text)
            j.SubItems.Add(Colonne19.Text)
            j.SubItems.Add(Colonne20.Text)
            j.SubItems.Add(Colonne21.Text)
            j.SubItems.Add(Colonne22.Text)
            j.SubItems.Add(Colonne23.Text)
            j.SubItems.Add(Colonne24.Text)

            j = Nothing
        Else
            Dim k1 As ListViewItem = ListView1.Items.Add(Colonne1.Text)
            k1.SubItems.Add(Colonne2.Text)
            k1.SubItems.Add(Colonne3.Text)
            k1.SubItems.Add(Colonne4.Text)
            k1.SubItems.Add(Colonne5.Text)
            k1.SubItems.Add(Colonne6.Text)
            k1.SubItems.Add(Colonne7.Text)
            k1.SubItems.Add(Colonne8.Text)
            k1.SubItems.Add(Colonne9.Text)
            k1.SubItems.Add(Colonne10.Text)
            k1.SubItems.Add(Colonne11.Text)
            k1.SubItems.Add(Colonne12.Text)
            k1.SubItems.Add(Colonne13.Text)
            k1.SubItems.Add(Colonne14.Text)
            k1.SubItems.Add(Colonne15.Text)
            k1.SubItems.Add(Colonne16.Text)
            k1.SubItems.Add(Colonne17.Text)
            k1.SubItems.Add(Colonne18.Text)
            k1.SubItems.Add(Colonne19.Text)
            k1.SubItems.Add(Colonne20.Text)
            k1.SubItems.Add(Colonne21.Text)
            k1.SubItems.Add(Colonne22.Text)
            k1.SubItems.Add(Colonne23.Text)
            k1.SubItems.Add(Colonne24.Text)

            k1 = Nothing
        End If

        Dim o As Integer = 0
        Dim number_of_rows1 As Integer = ListView1.Items.Count - 1
        ' Row numbers follow display position, so gaps left by Delete and any order set by sorting
        ' are replaced by 1..n.
        For i = o To number_of_rows1
            ListView1.Items.Item(i).Text = (i + 1.ToString)
        Next

        ' After the For loop, i is one past the last index, so with 3 rows i is 3 and the next
        ' number offered is 4.
        Colonne1.Text = (i + 1.ToString)
        Colonne2.Text = Date.Now
        ' SelectedIndex -1 makes the Colonne3 handler exit at once, so the stock fields keep the
        ' last selection's values.
        Colonne3.SelectedIndex = -1
        Colonne3.Text = ""
        ' Order matters: clearing Colonne4, 5, 7, 8 and 15 fires handlers that write 0 into
        ' Colonne6, 9 and 16. Those derived fields are cleared after their inputs so that they end
        ' empty. Colonne17, 21, 23 and 24 are not reset and carry over to the next entry.
        Colonne4.Text = ""
        Colonne5.Text = ""
        Colonne6.Text = ""
        Colonne7.Text = ""
        Colonne8.Text = ""
        Colonne9.Text = ""
        Colonne10.Text = ""
        Colonne11.Text = ""
        Colonne12.Text = ""
        Colonne13.Text = ""
        Colonne14.Text = ""
        Colonne15.Text = ""
        Colonne16.Text = ""
        Colonne18.Text = ""
        Colonne19.Text = ""
        Colonne20.Text = ""
        Colonne22.Text = ""

    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click

        BtnAdd.Enabled = True
        ' The StreamWriter replaces the file's contents, so the file ends up holding exactly the
        ' rows now in ListView1.
        Dim file As New System.IO.StreamWriter(textfile1)
        Dim item As ListViewItem
        For Each item In Me.ListView1.Items
            ' Every row must have at least 24 columns; a loaded line with fewer fields makes
            ' SubItems(n) throw here.
            file.WriteLine(item.Text + "|" + item.SubItems(1).Text + "|" + item.SubItems(2).Text + "|" + item.SubItems(3).Text + "|" + item.SubItems(4).Text + "|" + item.SubItems(5).Text + "|" + item.SubItems(6).Text + "|" + item.SubItems(7).Text + "|" + item.SubItems(8).Text + "|" + item.SubItems(9).Text + "|" + item.SubItems(10).Text + "|" + item.SubItems(11).Text + "|" + item.SubItems(12).Text + "|" + item.SubItems(13).Text + "|" + item.SubItems(14).Text + "|" + item.SubItems(15).Text + "|" + item.SubItems(16).Text + "|" + item.SubItems(17).Text + "|" + item.SubItems(18).Text + "|" + item.SubItems(19).Text + "|" + item.SubItems(20).Text + "|" + item.SubItems(21).Text + "|" + item.SubItems(22).Text + "|" + item.SubItems(23).Text)
        Next item
        file.Close()
        ' The new instance runs Load again, re-reading both files, so ListView1,
        ' GestionMaterielProduction and the stock totals reflect what was just written.
        Dim AgricultureGestionMateriel As New AgricultureGestionMateriel()
        Close()
        AgricultureGestionMateriel.Show()


    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        BtnAdd.Enabled = True
        If ListView1.SelectedItems.Count > 0 Then
            Dim dr As ListViewItem = ListView1.SelectedItems(0)
            ' Only the first selected row is removed, and the remaining row numbers are not
            ' renumbered until the next Add or Modifier.
            dr.Remove()
        End If

    End Sub

    Private Sub BtnModifier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnModifier.Click
        BtnAdd.Enabled = True
        Dim i As Integer
        If ListView1.SelectedItems.Count > 0 Then
            Dim dr As ListViewItem = ListView1.SelectedItems(0)
            ' Overwrites all 24 columns of the selected row in place; rows with fewer than 24
            ' columns throw at the missing SubItems index.
            dr.Text = Colonne1.Text
            dr.SubItems(1).Text = Colonne2.Text
            dr.SubItems(2).Text = Colonne3.Text
            dr.SubItems(3).Text = Colonne4.Text
            dr.SubItems(4).Text = Colonne5.Text
            dr.SubItems(5).Text = Colonne6.Text
            dr.SubItems(6).Text = Colonne7.Text
            dr.SubItems(7).Text = Colonne8.Text
            dr.SubItems(8).Text = Colonne9.Text
            dr.SubItems(9).Text = Colonne10.Text
            dr.SubItems(10).Text = Colonne11.Text
            dr.SubItems(11).Text = Colonne12.Text
            dr.SubItems(12).Text = Colonne13.Text
            dr.SubItems(13).Text = Colonne14.Text
            dr.SubItems(14).Text = Colonne15.Text
            dr.SubItems(15).Text = Colonne16.Text
            dr.SubItems(16).Text = Colonne17.Text
            dr.SubItems(17).Text = Colonne18.Text
            dr.SubItems(18).Text = Colonne19.Text
            dr.SubItems(19).Text = Colonne20.Text
            dr.SubItems(20).Text = Colonne21.Text
            dr.SubItems(21).Text = Colonne22.Text
            dr.SubItems(22).Text = Colonne23.Text
            dr.SubItems(23).Text = Colonne24.Text


        End If

        Dim j As Integer = 0
        Dim number_of_rows As Integer = ListView1.Items.Count - 1
        For i = j To number_of_rows
            ListView1.Items.Item(i).Text = (i + 1.ToString)
        Next
        ' With an empty list, i is set to 0 by the For statement and the loop body never runs, so
        ' Colonne1 becomes 1.
        Colonne1.Text = (i + 1.ToString)
        Colonne2.Text = Date.Now
        Colonne3.SelectedIndex = -1
        Colonne3.Text = ""
        Colonne4.Text = ""
        Colonne5.Text = ""
        Colonne6.Text = ""
        Colonne7.Text = ""
        Colonne8.Text = ""
        Colonne9.Text = ""
        Colonne10.Text = ""
        Colonne11.Text = ""
        Colonne12.Text = ""
        Colonne13.Text = ""
        Colonne14.Text = ""
        Colonne15.Text = ""
        Colonne16.Text = ""
        Colonne18.Text = ""
        Colonne19.Text = ""
        Colonne20.Text = ""
        Colonne22.Text = ""
    End Sub

    Private Sub Colonne5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colonne4.TextChanged, Colonne5.TextChanged
        ' Val reads only the leading number and uses a period as the decimal mark, so "3,5" counts
        ' as 3 and "12kg" as 12; blank gives 0.
        Colonne6.Text = Val(Colonne4.Text) * Val(Colonne5.Text)
    End Sub

    Private Sub Colonne8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colonne8.TextChanged
        ' A negative amount or one above EnStock disables BtnAdd. This handler never re-enables
        ' it; only a valid Colonne15, Delete, Modifier or Save do.
        If Val(Colonne8.Text) > Val(EnStock.Text) Or Val(Colonne8.Text) < 0 Then
            MsgBox("Stock insuffisant")
            BtnAdd.Enabled = False
        Else
            Colonne9.Text = Val(Colonne7.Text) * Val(Colonne8.Text)
        End If
    End Sub

    Private Sub Colonne3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colonne3.SelectedIndexChanged



        ' SelectedIndex must line up with the row order of ListView2; no selection (-1, as
        ' after Add) fills nothing.
        i = Colonne3.SelectedIndex
        If i = -1 Then Exit Sub
        item2 = ListView2.Items(i)

        ' Catalogue columns 3, 5, 4 and 6 go to Colonne4, Colonne10, Colonne12 and Colonne11;
        ' Colonne12 is the threshold used for Alerte below.
        Colonne4.Text = item2.SubItems(3).Text
        Colonne10.Text = item2.SubItems(5).Text
        Colonne12.Text = item2.SubItems(4).Text
        Colonne11.Text = item2.SubItems(6).Text

        Colonne5.Enabled = True
        Colonne7.Enabled = True
        Colonne8.Enabled = True
        Colonne14.Enabled = True
        Colonne15.Enabled = True
        Colonne23.Enabled = True


        Colonne16.Text = 0
        ' These resets fire the Colonne8 and Colonne15 checks while EnStock still holds the
        ' previous selection's value, because it is recomputed further down.
        Colonne8.Text = ""
        Colonne9.Text = 0
        Colonne5.Text = ""
        Colonne15.Text = ""
        Colonne19.Text = ""


        ListView5.Items.Clear()
        For Each item As String In GestionMaterielProduction
            Dim row() As String = Split(item, "|")
            ' Case-insensitive substring match on column 2, so choosing "Ble" also collects lines
            ' for "Ble dur". Every line must have at least 24 fields or row(n) throws.
            If row(2).ToLower.Contains(Colonne3.Text.ToLower) Then
                Dim ListViewItem As New ListViewItem

                ListViewItem.Text = row(0)
                ListViewItem.SubItems.Add(row(1))
                ListViewItem.SubItems.Add(row(2))
                ListViewItem.SubItems.Add(row(3))
                ListViewItem.SubItems.Add(row(4))
                ListViewItem.SubItems.Add(row(5))
                ListViewItem.SubItems.Add(row(6))
                ListViewItem.SubItems.Add(row(7))
                ListViewItem.SubItems.Add(row(8))
                ListViewItem.SubItems.Add(row(9))
                ListViewItem.SubItems.Add(row(10))
                ListViewItem.SubItems.Add(row(11))
                ListViewItem.SubItems.Add(row(12))
                ListViewItem.SubItems.Add(row(13))
                ListViewItem.SubItems.Add(row(14))
                ListViewItem.SubItems.Add(row(15))
                ListViewItem.SubItems.Add(row(16))
                ListViewItem.SubItems.Add(row(17))
                ListViewItem.SubItems.Add(row(18))
                ListViewItem.SubItems.Add(row(19))
                ListViewItem.SubItems.Add(row(20))
                ListViewItem.SubItems.Add(row(21))
                ListViewItem.SubItems.Add(row(22))
                ListViewItem.SubItems.Add(row(23))

                ListView5.Items.Add(ListViewItem)
            End If

        Next


        Dim sortieentre As Integer = 0
        For Each lviItem As ListViewItem In ListView5.Items
            ' Val returns a Double and the Integer sum is rounded at each step with banker's
            ' rounding. Two entries of 2.5 therefore give 0+2.5→2, then 2+2.5→4, not 5.
            sortieentre += Val(lviItem.SubItems(4).Text)
        Next

        StockEntre.Text = sortieentre.ToString


        Dim sortiesorti As Integer = 0
        For Each lviItem As ListViewItem In ListView5.Items
            ' Column 14 is where Colonne15's value is stored, so outgoing quantities are
            ' subtracted from the column-4 totals.
            sortiesorti += Val(lviItem.SubItems(14).Text)
        Next

        StockSorti.Text = sortiesorti.ToString

        EnStock.Text = Val(StockEntre.Text) - Val(StockSorti.Text)

        ' When EnStock equals Colonne12, neither branch runs and Alerte keeps whatever text and
        ' colour it had before.
        If Val(EnStock.Text) < Val(Colonne12.Text) Then
            Alerte.Text = "Passer la commande"
            Alerte.BackColor = Color.Tomato
        End If

        If Val(EnStock.Text) > Val(Colonne12.Text) Then
            Alerte.Text = "Stock suffisant"
            Alerte.BackColor = Color.GreenYellow
        End If

    End Sub

    Private Sub ListView1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView1.ColumnClick
        ' Unless a custom sorter is assigned, ListView orders by each row's Text, the row number,
        ' compared as strings, so "10" comes before "2" whichever column is clicked.
        If ListView1.Sorting = Windows.Forms.SortOrder.Ascending Then
            ListView1.Sorting = Windows.Forms.SortOrder.Descending
        Else
            ListView1.Sorting = Windows.Forms.SortOrder.Ascending
        End If
        ListView1.Sort()
    End Sub


    Private Sub Colonne15_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colonne15.TextChanged
        If Val(Colonne15.Text) > Val(EnStock.Text) Or Val(Colonne15.Text) < 0 Then
            MsgBox("Stock insuffisant")
            BtnAdd.Enabled = False

        Else
            ' Colonne16 is Colonne4 times Colonne15; the valid branch is also where BtnAdd is
            ' turned back on.
            Colonne16.Text = Val(Colonne4.Text) * Val(Colonne15.Text)
            BtnAdd.Enabled = True

        End If
    End Sub

    Private Sub Colonne7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colonne7.TextChanged

        ' Recomputed without the stock check that Colonne8's own handler applies.
        Colonne9.Text = Val(Colonne7.Text) * Val(Colonne8.Text)

    End Sub

    ''' <summary>
    ''' Reads the movements saved by BtnSave into ListView1 and GestionMaterielProduction, and the
    ''' catalogue that AgricultureDesignation writes into ListView2 and Colonne3, row i = item i.
    ''' </summary>
    Private Sub AgricultureGestionMateriel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A path starting with a backslash is resolved against the root of the current drive, and
        ' ReadAllLines throws if the file is missing.
        textfile1 = "\SYVEBEX\Gestion\AgricultureGestionMateriel.txt"
        GestionMaterielProduction = IO.File.ReadAllLines(textfile1)
        For Each line As String In GestionMaterielProduction
            ' Each row gets as many columns as its line has fields, so short lines load fine but
            ' fail later in BtnSave or ListView1_Click.
            ListView1.Items.Add(New ListViewItem(Split(line, "|")))
        Next
        For Each line As String In IO.File.ReadAllLines("\SYVEBEX\Gestion\AgricultureDesignation.txt")
            Dim designation As String() = Split(line, "|")
            ListView2.Items.Add(New ListViewItem(designation))
            ' Combo entries and ListView2 rows are appended in the same loop, which keeps combo
            ' index i equal to ListView2 row i.
            Colonne3.Items.Add(designation(2))
        Next
        Colonne1.Text = ListView1.Items.Count + 1
        Colonne2.Text = DateTime.Now
    End Sub

    ''' <summary>
    ''' Picking a row fills the fields; Colonne3 first, since choosing it clears the quantities.
    ''' </summary>
    Private Sub ListView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.Click
        ' Setting the fields below fires their TextChanged handlers. A saved Colonne15 within
        ' EnStock re-enables BtnAdd, and the recalculated Colonne6, 9 and 16 are overwritten by
        ' their saved values a line later.
        BtnAdd.Enabled = False
        If ListView1.SelectedItems.Count > 0 Then
            Dim item As ListViewItem = ListView1.SelectedItems(0)
            Colonne1.Text = item.Text
            Colonne2.Text = item.SubItems(1).Text
            Colonne3.Text = item.SubItems(2).Text
            Colonne4.Text = item.SubItems(3).Text
            Colonne5.Text = item.SubItems(4).Text
            Colonne6.Text = item.SubItems(5).Text
            Colonne7.Text = item.SubItems(6).Text
            Colonne8.Text = item.SubItems(7).Text
            Colonne9.Text = item.SubItems(8).Text
            Colonne10.Text = item.SubItems(9).Text
            Colonne11.Text = item.SubItems(10).Text
            Colonne12.Text = item.SubItems(11).Text
            Colonne13.Text = item.SubItems(12).Text
            Colonne14.Text = item.SubItems(13).Text
            Colonne15.Text = item.SubItems(14).Text
            Colonne16.Text = item.SubItems(15).Text
            Colonne17.Text = item.SubItems(16).Text
            Colonne18.Text = item.SubItems(17).Text
            Colonne19.Text = item.SubItems(18).Text
            Colonne20.Text = item.SubItems(19).Text
            Colonne21.Text = item.SubItems(20).Text
            Colonne22.Text = item.SubItems(21).Text
            Colonne23.Text = item.SubItems(22).Text
            Colonne24.Text = item.SubItems(23).Text
        End If
    End Sub

End Class
