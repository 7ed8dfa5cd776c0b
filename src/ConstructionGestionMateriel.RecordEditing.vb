' Edits a pipe-delimited log of stock movements. The rows live in ListView1, are edited through
' the 24 Colonne fields, and are written back to the text file on Save. Load reads the log and a
' designation catalogue. Choosing a designation in Colonne3 fills unit data from the catalogue,
' filters the logged movements for it into ListView5, and totals them into a stock figure with an
' alert. TextChanged handlers keep Colonne6, Colonne9 and Colonne16 computed and disable Add when
' a quantity exceeds that stock; Add and Modify renumber every row by position and reset the
' inputs, Delete only removes a row, and nothing reaches the file until Save.
Imports System.IO

Partial Public Class ConstructionGestionMateriel
    Inherits System.Windows.Forms.Form

    Friend WithEvents Colonne14 As System.Windows.Forms.TextBox
    Friend WithEvents Colonne15 As System.Windows.Forms.TextBox
    Friend WithEvents Colonne16 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' EnStock, StockEntre, StockSorti and Alerte are outputs written by
    ''' Colonne3_SelectedIndexChanged; EnStock is also the limit checked by the Colonne8 and
    ''' Colonne15 handlers.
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
    ''' ListView5 holds the logged rows matching the chosen designation, and the stock totals are
    ''' summed from it.
    ''' </summary>
    Friend WithEvents ListView5 As System.Windows.Forms.ListView
    Friend WithEvents Colonne23 As System.Windows.Forms.ComboBox
    Friend WithEvents Colonne24 As System.Windows.Forms.TextBox
    Friend WithEvents Colonne17 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Path of the log, set in Load and overwritten by BtnSave.
    ''' </summary>
    Private textfile1 As String

    ''' <summary>
    ''' Raw log lines as read at load time; rows added or edited since are not in it, so the stock
    ''' totals ignore them until Save reopens the form.
    ''' </summary>
    Private GestionMaterielProduction As String()
    ''' <summary>
    ''' Class-level i is only the Colonne3 index; BtnAdd declares a local i that shadows it.
    ''' </summary>
    Private i As Integer
    Private item2 As ListViewItem


    Private Sub BtnAdd_Click(sender As System.Object, e As System.EventArgs) Handles BtnAdd.Click

        Dim i As Integer
        Dim start As Integer = 0
        Dim stop2 As Integer = ListView1.Items.Count - 1
        ' With Option Strict off, i + "1" adds numerically, so after the loop Colonne1 holds the
        ' row count (with 3 rows the last pass sets "3"). With no rows the loop never runs and
        ' Colonne1 keeps its value; either way the renumbering below replaces the new row's
        ' number.
        For i = start To stop2
            Colonne1.Text = i + 1.ToString
        Next


        ' Each row gets exactly 24 cells (Text plus 23 subitems), the count that BtnSave,
        ' BtnModifier and ListView1_Click index into.
        If (ListView1.Items.Count = 0) Then
            Dim my As ListViewItem
            my = ListView1.Items.Add(Colonne1.Text)
            my.SubItems.Add(Colonne2.Text)
            my.SubItems.Add(Colonne3.Text)
            my.SubItems.Add(Colonne4.Text)
            my.SubItems.Add(Colonne5.Text)
            my.SubItems.Add(Colonne6.Text)
            my.SubItems.Add(Colonne7.Text)
            my.SubItems.Add(Colonne8.Text)
            my.SubItems.Add(Colonne9.Text)
            my.SubItems.Add(Colonne10.Text)
            my.SubItems.Add(Colonne11.Text)
            my.SubItems.Add(Colonne12.Text)
            my.SubItems.Add(Colonne13.Text)
            my.SubItems.Add(Colonne14.Text)
            my.SubItems.Add(Colonne15.Text)
            my.SubItems.Add(Colonne16.Text)
            my.SubItems.Add(Colonne17.Text)
            my.SubItems.Add(Colonne18.Text)
            my.SubItems.Add(Colonne19.Text)
            my.SubItems.Add(Colonne20.Text)
            my.SubItems.Add(Colonne21.Text)
            my.SubItems.Add(Colonne22.Text)
            my.SubItems.Add(Colonne23.Text)
            my.SubItems.Add(Colonne24.Text)
            my = Nothing

        Else
            Dim my As ListViewItem
            my = ListView1.Items.Add(Colonne1.Text)
            my.SubItems.Add(Colonne2.Text)
            my.SubItems.Add(Colonne3.Text)
            my.SubItems.Add(Colonne4.Text)
            my.SubItems.Add(Colonne5.Text)
            my.SubItems.Add(Colonne6.Text)
            my.SubItems.Add(Colonne7.Text)
            my.SubItems.Add(Colonne8.Text)
            my.SubItems.Add(Colonne9.Text)
            my.SubItems.Add(Colonne10.Text)
            my.SubItems.Add(Colonne11.Text)
            my.SubItems.Add(Colonne12.Text)
            my.SubItems.Add(Colonne13.Text)
            my.SubItems.Add(Colonne14.Text)
            my.SubItems.Add(Colonne15.Text)
            my.SubItems.Add(Colonne16.Text)
            my.SubItems.Add(Colonne17.Text)
            my.SubItems.Add(Colonne18.Text)
            my.SubItems.Add(Colonne19.Text)
            my.SubItems.Add(Colonne20.Text)
            my.SubItems.Add(Colonne21.Text)
            my.SubItems.Add(Colonne22.Text)
            my.SubItems.Add(Colonne23.Text)
            my.SubItems.Add(Colonne24.Text)
            my = Nothing

        End If

        Dim start1 As Integer = 0
        Dim stop1 As Integer = ListView1.Items.Count - 1
        ' Row numbers are positions: every row is renumbered 1 to n, so gaps left by Delete close
        ' up here. After the loop i equals the count, e.g. 4 rows leave i = 4 and Colonne1 becomes
        ' "5", the next row's number.
        For i = start1 To stop1
            ListView1.Items(i).Text = i + 1.ToString
        Next

        Colonne1.Text = i + 1.ToString
        Colonne2.Text = DateTime.Now
        ' SelectedIndex -1 is set first; any SelectedIndexChanged it raises exits early, so the
        ' stock fields and ListView5 keep the last designation's values. Colonne17, 21, 23 and 24
        ' are not cleared and carry over to the next row.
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


    Private Sub BtnSave_Click(sender As System.Object, e As System.EventArgs) Handles BtnSave.Click
        BtnAdd.Enabled = True

        ' A StreamWriter opened on a path replaces the file's contents.
        Dim writer As New System.IO.StreamWriter(textfile1)
        For Each item As ListViewItem In ListView1.Items
            ' Fields are joined by "|" with no escaping, so a "|" typed into a field adds a column
            ' on reload; a row with fewer than 24 cells makes SubItems(23) throw.
            writer.WriteLine(item.Text + "|" + item.SubItems(1).Text + "|" + item.SubItems(2).Text + "|" + item.SubItems(3).Text + "|" + item.SubItems(4).Text + "|" + item.SubItems(5).Text + "|" + item.SubItems(6).Text + "|" + item.SubItems(7).Text + "|" + item.SubItems(8).Text + "|" + item.SubItems(9).Text + "|" + item.SubItems(10).Text + "|" + item.SubItems(11).Text + "|" + item.SubItems(12).Text + "|" + item.SubItems(13).Text + "|" + item.SubItems(14).Text + "|" + item.SubItems(15).Text + "|" + item.SubItems(16).Text + "|" + item.SubItems(17).Text + "|" + item.SubItems(18).Text + "|" + item.SubItems(19).Text + "|" + item.SubItems(20).Text + "|" + item.SubItems(21).Text + "|" + item.SubItems(22).Text + "|" + item.SubItems(23).Text)
        Next
        writer.Close()

        Dim MonInterface As ConstructionGestionMateriel

        ' A fresh instance is shown so that its Load rereads the file just written, rebuilding
        ' GestionMaterielProduction and therefore the stock totals.
        MonInterface = New ConstructionGestionMateriel()

        Me.Close()

        MonInterface.Show()

    End Sub

    Private Sub BtnDelete_Click(sender As System.Object, e As System.EventArgs) Handles BtnDelete.Click
        BtnAdd.Enabled = True
        ' Only the first selected row is removed, and numbering stays as is until the next Add or
        ' Modify.
        If ListView1.SelectedItems.Count > 0 Then
            Dim j As ListViewItem = ListView1.SelectedItems(0)
            j.Remove()
        End If


    End Sub

    Private Sub BtnModifier_Click(sender As System.Object, e As System.EventArgs) Handles BtnModifier.Click
        BtnAdd.Enabled = True
        Dim n As Integer
        ' Writes all 24 fields into the selected row; the number copied from Colonne1 is then
        ' replaced by the row's position in the loop below.
        If ListView1.SelectedItems.Count > 0 Then
            Dim i As ListViewItem = ListView1.SelectedItems(0)
            i.Text = Colonne1.Text
            i.SubItems(1).Text = Colonne2.Text
            i.SubItems(2).Text = Colonne3.Text
            i.SubItems(3).Text = Colonne4.Text
            i.SubItems(4).Text = Colonne5.Text
            i.SubItems(5).Text = Colonne6.Text
            i.SubItems(6).Text = Colonne7.Text
            i.SubItems(7).Text = Colonne8.Text
            i.SubItems(8).Text = Colonne9.Text
            i.SubItems(9).Text = Colonne10.Text
            i.SubItems(10).Text = Colonne11.Text
            i.SubItems(11).Text = Colonne12.Text
            i.SubItems(12).Text = Colonne13.Text
            i.SubItems(13).Text = Colonne14.Text
            i.SubItems(14).Text = Colonne15.Text
            i.SubItems(15).Text = Colonne16.Text
            i.SubItems(16).Text = Colonne17.Text
            i.SubItems(17).Text = Colonne18.Text
            i.SubItems(18).Text = Colonne19.Text
            i.SubItems(19).Text = Colonne20.Text
            i.SubItems(20).Text = Colonne21.Text
            i.SubItems(21).Text = Colonne22.Text
            i.SubItems(22).Text = Colonne23.Text
            i.SubItems(23).Text = Colonne24.Text
        End If

        ' With no rows the loop never runs and n stays 0, so Colonne1 becomes "1"; otherwise n
        ' ends at the count.
        Dim start As Integer = 0
        Dim stop2 As Integer = ListView1.Items.Count - 1
        For n = start To stop2
            ListView1.Items(n).Text = n + 1.ToString
        Next

        Colonne1.Text = n + 1.ToString
        Colonne2.Text = DateTime.Now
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


    ''' <summary>
    ''' Handles both Colonne4 and Colonne5. Val reads the leading number with "." as decimal mark
    ''' and gives 0 for non-numeric text: "12" and "3.5" give "42", while "3,5" counts as 3.
    ''' </summary>
    Private Sub Colonne5_TextChanged(sender As System.Object, e As System.EventArgs) Handles Colonne4.TextChanged, Colonne5.TextChanged
        Colonne6.Text = Val(Colonne4.Text) * Val(Colonne5.Text)
    End Sub

    Private Sub Colonne8_TextChanged(sender As System.Object, e As System.EventArgs) Handles Colonne8.TextChanged
        ' EnStock is the figure last computed by Colonne3_SelectedIndexChanged. A value above it
        ' or below zero disables Add and leaves Colonne9 unchanged; this handler never re-enables
        ' Add, which only the Colonne15 handler, Save, Delete or Modify do.
        If Val(Colonne8.Text) > Val(EnStock.Text) Or Val(Colonne8.Text) < 0 Then
            MsgBox("Stock insuffisant")
            BtnAdd.Enabled = False
        Else
            Colonne9.Text = Val(Colonne7.Text) * Val(Colonne8.Text)
        End If

    End Sub

    Private Sub Colonne3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Colonne3.SelectedIndexChanged
        ' SelectedIndex is used as a row index into ListView2, so the combo items must be in the
        ' same order as its rows. No selection (-1, as after Add) fills nothing.
        i = Colonne3.SelectedIndex
        If i = -1 Then Exit Sub
        item2 = ListView2.Items.Item(i)
        ' Catalogue cells 3, 5, 4 and 6 go to Colonne4, 10, 12 and 11; Colonne12 is the threshold
        ' compared with the stock below.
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
        ' These assignments run the fields' TextChanged handlers: Colonne6 becomes 0, and Colonne8
        ' and Colonne15 are checked against EnStock before it is recomputed for this designation.
        Colonne16.Text = 0
        Colonne8.Text = ""
        Colonne9.Text = 0
        Colonne5.Text = ""
        Colonne15.Text = ""
        Colonne19.Text = ""

        ListView5.Items.Clear()
        ' The match is a case-insensitive substring test on field 2, so a short designation also
        ' picks up longer ones containing it. Each matching line needs at least 24 fields or the
        ' indexing throws.
        For Each line As String In GestionMaterielProduction
            Dim MachineName As String() = Split(line, "|")
            If (MachineName(2).ToLower().Contains(Colonne3.Text.ToLower())) Then
                Dim item As New ListViewItem
                item.Text = MachineName(0)
                item.SubItems.Add(MachineName(1))
                item.SubItems.Add(MachineName(2))
                item.SubItems.Add(MachineName(3))
                item.SubItems.Add(MachineName(4))
                item.SubItems.Add(MachineName(5))
                item.SubItems.Add(MachineName(6))
                item.SubItems.Add(MachineName(7))
                item.SubItems.Add(MachineName(8))
                item.SubItems.Add(MachineName(9))
                item.SubItems.Add(MachineName(10))
                item.SubItems.Add(MachineName(11))
                item.SubItems.Add(MachineName(12))
                item.SubItems.Add(MachineName(13))
                item.SubItems.Add(MachineName(14))
                item.SubItems.Add(MachineName(15))
                item.SubItems.Add(MachineName(16))
                item.SubItems.Add(MachineName(17))
                item.SubItems.Add(MachineName(18))
                item.SubItems.Add(MachineName(19))
                item.SubItems.Add(MachineName(20))
                item.SubItems.Add(MachineName(21))
                item.SubItems.Add(MachineName(22))
                item.SubItems.Add(MachineName(23))
                ListView5.Items.Add(item)
            End If
        Next

        ' Calcul de la commande passée
        Dim total As Integer = 0
        For Each itm As ListViewItem In ListView5.Items
            ' Cell 4 is the column filled from Colonne5 and cell 14 the one from Colonne15. total
            ' is an Integer, so each sum with Val's Double is rounded to even: adding 2.5 then 1.5
            ' gives 2, then 4.
            total += Val(itm.SubItems(4).Text)
        Next
        StockEntre.Text = total.ToString

        ' Calcul des braquets sortis 
        Dim total1 As Integer = 0
        For Each itm As ListViewItem In ListView5.Items
            total1 += Val(itm.SubItems(14).Text)
        Next
        StockSorti.Text = total1.ToString

        ' Example: entries of 10 and 5 with one exit of 3 give StockEntre 15, StockSorti 3 and
        ' EnStock 12.
        EnStock.Text = Val(StockEntre.Text) - Val(StockSorti.Text)

        ' When the stock equals the threshold neither branch runs, so Alerte keeps the text and
        ' colour from the previous designation.
        If Val(EnStock.Text) < Val(Colonne12.Text) Then
            Alerte.Text = "Passer la commande"
            Alerte.BackColor = Color.Tomato
        End If

        If Val(EnStock.Text) > Val(Colonne12.Text) Then
            Alerte.Text = "Stock suffisant"
            Alerte.BackColor = Color.GreenYellow
        End If

    End Sub

    Private Sub ListView1_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView1.ColumnClick
        ' Without a ListViewItemSorter the ListView sorts on the first column's text as strings,
        ' whichever column is clicked, so "10" comes before "9".
        If ListView1.Sorting = System.Windows.Forms.SortOrder.Ascending Then
            'If the actual sort order is Ascending, change to descending
            ListView1.Sorting = System.Windows.Forms.SortOrder.Descending
        Else
            'Otherwise change to Ascending 
            ListView1.Sorting = System.Windows.Forms.SortOrder.Ascending
        End If
        ListView1.Sort()
    End Sub

    Private Sub Colonne15_TextChanged(sender As System.Object, e As System.EventArgs) Handles Colonne15.TextChanged
        ' Same check as Colonne8 against EnStock, but a valid value re-enables Add; Colonne16 is
        ' Colonne4 times this quantity.
        If Val(Colonne15.Text) > Val(EnStock.Text) Or Val(Colonne15.Text) < 0 Then
            MsgBox("Stock insuffisant")
            BtnAdd.Enabled = False
        Else
            Colonne16.Text = Val(Colonne4.Text) * Val(Colonne15.Text)
            BtnAdd.Enabled = True
        End If
    End Sub

    Private Sub Colonne7_TextChanged(sender As System.Object, e As System.EventArgs) Handles Colonne7.TextChanged
        ' Shares the Colonne9 formula with Colonne8_TextChanged but runs without the stock check.
        Colonne9.Text = Val(Colonne7.Text) * Val(Colonne8.Text)
    End Sub

    ''' <summary>
    ''' Reads the movements saved by BtnSave into ListView1 and GestionMaterielProduction, and the
    ''' catalogue that ConstructionDesignation writes into ListView2 and Colonne3, row i = item i.
    ''' </summary>
    Private Sub ConstructionGestionMateriel_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The path is root-relative, resolved against the current drive; ReadAllLines throws if
        ' either file is missing.
        textfile1 = "\SYVEBEX\Gestion\ConstructionGestionMateriel.txt"
        GestionMaterielProduction = IO.File.ReadAllLines(textfile1)
        For Each line As String In GestionMaterielProduction
            ' Split fields become the row's cells in order, field 0 being the number. A line with
            ' fewer than 24 fields loads but throws later in Save, Modify or row selection.
            ListView1.Items.Add(New ListViewItem(Split(line, "|")))
        Next
        For Each line As String In IO.File.ReadAllLines("\SYVEBEX\Gestion\ConstructionDesignation.txt")
            Dim designation As String() = Split(line, "|")
            ListView2.Items.Add(New ListViewItem(designation))
            ' Colonne3 items are added in ListView2 row order, which the index lookup in
            ' Colonne3_SelectedIndexChanged depends on.
            Colonne3.Items.Add(designation(2))
        Next
        Colonne1.Text = ListView1.Items.Count + 1
        Colonne2.Text = DateTime.Now
    End Sub

    ''' <summary>
    ''' Picking a row fills the fields; Colonne3 first, since choosing it clears the quantities.
    ''' </summary>
    Private Sub ListView1_Click(sender As Object, e As System.EventArgs) Handles ListView1.Click
        ' Assigning Colonne15 below runs its handler, which turns Add back on when the value is
        ' within stock, so Add can end up enabled after a pick.
        BtnAdd.Enabled = False
        If ListView1.SelectedItems.Count > 0 Then
            Dim item As ListViewItem = ListView1.SelectedItems(0)
            Colonne1.Text = item.Text
            Colonne2.Text = item.SubItems(1).Text
            Colonne3.Text = item.SubItems(2).Text
            ' Each assignment runs that field's TextChanged handler: Colonne6 and Colonne9 are
            ' recomputed and then replaced by the stored values, and a stored Colonne8 above
            ' EnStock shows the stock message.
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
