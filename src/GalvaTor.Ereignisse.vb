' Event handlers for the GalvaTor form that turn clicks, selections and keystrokes into calls on
' form-level routines, passing data through shared fields rather than arguments. Grid clicks copy
' the ID in the first column of the current row into dbl_Sel_ID and dbl_ID, then call
' Person_Read_01 to redisplay the screen. The Paten and Trauzeugen grids treat a click in column 6
' or higher as a delete, and only after the user confirms it. Selection buttons and search menus
' store a type code in int_Merk_STyp, and some store a task text in str_Aufgabe, before calling
' Maskenwechsel_Search, so those fields must be set first. Date text boxes move focus onward once
' a day, month or year field reaches its full length, and combo boxes copy their selected index
' and item text into matching fields, clamping an empty selection to the first item.
Partial Public Class GalvaTor
    Inherits Form

    '        ==============
    '        ===  Dgv's ===
    '        ==============

    '----------------------------------------------------Click DGV Kinder
    Private Sub Dgv_Kinder_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_Kinder.CellClick
        ' Auswahl aus dgv Kinder 
        '
        dbl_Sel_ID = dgv_Kinder.CurrentRow.Cells(0).Value
        ' The ID comes from the first cell of the current row, not from e.RowIndex. dbl_ID gets
        ' the same value before Person_Read_01, which takes no arguments, so the selection reaches
        ' it only through these shared fields.
        dbl_ID = dbl_Sel_ID
        Person_Read_01()
    End Sub

    '----------------------------------------------------Click DGV Geschwister
    Private Sub Dgv_Geschwister_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_Geschwister.CellClick
        ' Auswahl aus dgv Geschwister 
        '
        dbl_Sel_ID = dgv_Geschwister.CurrentRow.Cells(0).Value
        ' Same hand-over as the children grid: the sibling's ID goes into dbl_ID before the
        ' reread.
        dbl_ID = dbl_Sel_ID
        Person_Read_01()
    End Sub


    '----------------------------------------------------Click DGV Ehen
    Private Sub Dgv_Ehen_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_Ehen.CellClick
        ' Auswahl aus dgv Ehen 
        '
        dbl_Sel_ID = dgv_Ehen.CurrentRow.Cells(0).Value
        ' Same hand-over for the marriages grid; the row's first cell supplies the ID.
        dbl_ID = dbl_Sel_ID
        Person_Read_01()
    End Sub

    '--------------------------------------------------- Click DGV Paten
    Private Sub Dgv_11_Paten_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_11_Paten.CellClick
        ' Selection in dgv_11 Paten
        '
        int_SelCol = e.ColumnIndex
        ' The clicked column decides the action, so the column index is saved with the row's ID
        ' before branching. Example: a click in column 2 of a row whose first cell holds 17
        ' redisplays person 17, while a click in column 6 or later asks whether to delete.
        dbl_Sel_ID = dgv_11_Paten.CurrentRow.Cells(0).Value
        '
        '   Click
        '      1) Anzeige Daten
        '      2) Löschen Paten
        '
        '      Anzeige Daten
        '
        If int_SelCol < 6 Then
            '
            dbl_ID = dbl_Sel_ID
            Person_Read_01()
            '
            '  Löschen Datensatz
            '
        Else
            str_Msg = "Datensatz wirklich löschen?"
            str_Titel = "Löschen Paten"
            ' Yes/No with a critical icon and the second button, No, as default, so pressing Enter
            ' cancels. Only a No answer returns early; any other response goes on to the delete.
            style = vbYesNo + vbCritical + vbDefaultButton2
            response = MsgBox(str_Msg, style, str_Titel)
            If response = vbNo Then    ' User will nicht löschen.
                Exit Sub
            End If
            '
            Person_Paten_Delete()
            ' dbl_ID is not changed in this branch, so the reread after the delete shows the
            ' person already on screen rather than the clicked godparent.
            Person_Read_01()
        End If
    End Sub


    '--------------------------------------------------Click  DGV TZ1 (Standesamt)
    Private Sub Dgv_13_TZ1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_13_TZ1.CellClick
        ' Selection in dgv_13 TZ1 (Standesamt)
        '
        int_SelCol = e.ColumnIndex
        ' Same column rule as the Paten grid: columns 0 to 5 navigate, column 6 and above delete.
        ' The delete path here also needs int_TZ_Typ.
        dbl_Sel_ID = dgv_13_TZ1.CurrentRow.Cells(0).Value
        '
        '   Click
        '      1) Anzeige Daten
        '      2) Löschen Trauzeugen
        '
        '      Anzeige Daten
        '
        If int_SelCol < 6 Then
            '
            dbl_ID = dbl_Sel_ID
            Person_Read_01()
            '
            '  Löschen Datensatz
            '
        Else
            str_Msg = "Datensatz wirklich löschen?"
            str_Titel = "Löschen Trauzeugen Standesamt"
            style = vbYesNo + vbCritical + vbDefaultButton2
            response = MsgBox(str_Msg, style, str_Titel)
            If response = vbNo Then    ' User will nicht löschen.
                Exit Sub
            End If
            '
            int_TZ_Typ = 8
            ' Person_Trauzeugen_Delete serves both witness grids and takes no parameter. The only
            ' difference between the two delete paths is this value, 8 here and 9 for the church
            ' grid, so it must be set before the call.
            Person_Trauzeugen_Delete()
            Person_Read_01()
        End If

    End Sub

    '--------------------------------------------------Click  DGV TZ2 (Kirche)

    Private Sub Dgv_13_TZ2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_13_TZ2.CellClick
        ' Selection in dgv_13 TZ2 (Kirche)
        '
        int_SelCol = e.ColumnIndex
        ' The church-witness grid mirrors the registry-office grid, with the same split between
        ' navigating and deleting at column 6.
        dbl_Sel_ID = dgv_13_TZ2.CurrentRow.Cells(0).Value
        If int_SelCol < 6 Then
            '
            dbl_ID = dbl_Sel_ID
            Person_Read_01()
            '
            '  Löschen Datensatz
            '
        Else
            str_Msg = "Datensatz wirklich löschen?"
            str_Titel = "Löschen Trauzeugen Kirche"
            style = vbYesNo + vbCritical + vbDefaultButton2
            response = MsgBox(str_Msg, style, str_Titel)
            If response = vbNo Then    ' User will nicht löschen.
                Exit Sub
            End If
            '
            int_TZ_Typ = 9
            ' 9 marks the church-witness delete, against 8 for the registry office.
            Person_Trauzeugen_Delete()
            Person_Read_01()
        End If

    End Sub

    '--------------------------------------------------Click  DGV Paten (Todesdatum)

    Private Sub Dgv_17_Paten_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_17_Paten.CellClick
        ' Selection in dgv_17 Paten
        dbl_Sel_ID = dgv_17_Paten.CurrentRow.Cells(0).Value
        ' The grids on the death-date tab only navigate; they have no column test and no delete
        ' branch.
        dbl_ID = dbl_Sel_ID
        Person_Read_01()

    End Sub

    '--------------------------------------------------Click  DGV Zeugen (Todesdatum)


    Private Sub Dgv_17_Zeugen_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_17_Zeugen.CellClick
        ' Selection in dgv_17 Zeugen
        dbl_Sel_ID = dgv_17_Zeugen.CurrentRow.Cells(0).Value
        ' Same navigation as the other person grids: the first-cell ID becomes dbl_ID, then the
        ' screen is reread.
        dbl_ID = dbl_Sel_ID
        Person_Read_01()

    End Sub

    '        ===============
    '        === Buttons ===
    '        ===============
    '
    '----------------------------------------------------Button Vater (Geburtsdaten) Auswahl
    '
    Private Sub Bt_10_Vater_Click_1(sender As Object, e As EventArgs) Handles bt_10_Vater.Click
        ' Each selection button stores its own code in int_Merk_STyp and a task caption in
        ' str_Aufgabe, both before Maskenwechsel_Search switches masks. The codes in this form are
        ' 1 for plain search, then 2 to 7 for father, mother, godparent, partner, registry-office
        ' witness and church witness.
        int_Merk_STyp = 2
        str_Aufgabe = "Anlage Vater"
        Maskenwechsel_Search()
    End Sub

    '----------------------------------------------------Button Mutter (Geburtsdaten) Auswahl
    Private Sub Bt_10_Mutter_Click_1(sender As Object, e As EventArgs) Handles bt_10_Mutter.Click
        int_Merk_STyp = 3
        str_Aufgabe = "Anlage Mutter"
        Maskenwechsel_Search()
    End Sub

    '----------------------------------------------------Button Paten (Geburtsdaten) Auswahl
    Private Sub Bt_11_07_TaufPaten_Click(sender As Object, e As EventArgs) Handles bt_11_07_TaufPaten.Click
        int_Merk_STyp = 4
        str_Aufgabe = "Anlage Taufpate"
        Maskenwechsel_Search()
    End Sub

    '----------------------------------------------------Button Partner (Ehe) Auswahl
    Private Sub Bt_13_Partner_Click_1(sender As Object, e As EventArgs) Handles bt_13_Partner.Click
        int_Merk_STyp = 5
        str_Aufgabe = "Anlage Partner"
        Maskenwechsel_Search()
    End Sub

    '----------------------------------------------------Button Trauzeuge 1 (Ehe) Auswahl
    Private Sub Bt_13_05_TZ1_Click_1(sender As Object, e As EventArgs) Handles bt_13_05_TZ1.Click
        ' Codes 6 and 7 keep the two kinds of witness apart, just as 8 and 9 do for their
        ' deletion.
        int_Merk_STyp = 6
        str_Aufgabe = "Anlage Trauzeuge Standesamt"
        Maskenwechsel_Search()
    End Sub

    '----------------------------------------------------Button Trauzeuge 2 (Ehe) Auswahl
    Private Sub Bt_13_11_TZ2_Click_1(sender As Object, e As EventArgs) Handles bt_13_11_TZ2.Click
        int_Merk_STyp = 7
        str_Aufgabe = "Anlage Trauzeuge Kirche"
        Maskenwechsel_Search()
    End Sub

    '        ============
    '        === Lbys ===
    '        ============

    '----------------------------------------------------LBY Ehe
    Private Sub Lby_13_Partner_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lby_13_Partner.SelectedIndexChanged
        ' Eheauswahl
        '
        int_lby_Pos = lby_13_Partner.SelectedIndex
        ' SelectedIndex is -1 when the list has no selection, for example while it is cleared or
        ' refilled. Returning here keeps te_lng_ID from being indexed with -1.
        If (int_lby_Pos < 0) Then
            Exit Sub
        End If
        ' te_lng_ID and str_EFeld are read at the same list position, so both must stay in the
        ' same order as the entries of lby_13_Partner. Selecting position 2 takes the ID from
        ' te_lng_ID(2) and the label from str_EFeld(2).
        p_int_Ehe41 = te_lng_ID(int_lby_Pos)
        ' Order of steps: the old marriage fields are cleared first, Person_Read_EheDaten runs
        ' after p_int_Ehe41 is set, and Mask_Out_Ehe runs last, after the ID and partner label
        ' have been placed.
        Mask_Clear_Ehe()
        Person_Read_EheDaten()
        tx_13_Partner.Text = p_int_Ehe41.ToString()
        lbx_15_Partner.Text = str_EFeld(int_lby_Pos)
        Mask_Out_Ehe()
        '       
    End Sub

    '        ================
    '        === Radio BT ===
    '        ================

    Private Sub Rb_01_Daten_CheckedChanged(sender As Object, e As EventArgs) Handles rb_01_Daten.CheckedChanged
        ' CheckedChanged fires both for the button being cleared and for the one being set. Acting
        ' only when Checked is True makes each switch run once.
        If rb_01_Daten.Checked = True Then
            Bild_Visible(False)
            web_Brs1.Visible = False
            Daten_visible(True)
        End If
        '
    End Sub


    Private Sub Rb_01_Pic_CheckedChanged(sender As Object, e As EventArgs) Handles rb_01_Pic.CheckedChanged
        ' The picture view runs Tab_Bilder and then Bilder_Load, the same pair used after each
        ' picture insert, update or delete below.
        If rb_01_Pic.Checked = True Then
            Bild_Visible(True)
            Daten_visible(False)
            Tab_Bilder()
            Bilder_Load()
        End If
        '
    End Sub

    '        ================
    '        === DGV  BT  ===
    '        ================

    Private Sub Dgv_Pictures_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_Pictures.CellContentClick
        ' int_Pic_DB = 2 puts the picture OK button into update mode for the clicked entry. 1
        ' means insert.
        int_Pic_DB = 2
        ' This grid uses CellContentClick, unlike the person grids, so it reacts only to clicks on
        ' a cell's content. Bild_Aendern runs after int_Pic_DB is set to 2, so a later OK click
        ' takes the update path.
        Bild_Aendern()
    End Sub

    '
    '-------------------  Photo Add (Plus)

    Private Sub Bt_01_PicOK_Click(sender As Object, e As EventArgs) Handles bt_01_PicOK.Click
        ' The two separate tests match at most one value. A value other than 1 or 2 saves nothing,
        ' yet the picture list is still rebuilt below.
        If int_Pic_DB = 1 Then Bild_Insert()
        If int_Pic_DB = 2 Then Bild_Update()
        '
        Tab_Bilder()
        Bilder_Load()
        '
    End Sub
    '
    '---------------- Photo Delete (Minus)
    '

    Private Sub Bt_01_PicDel_Click(sender As Object, e As EventArgs) Handles bt_01_PicDel.Click
        str_Msg = "Bild wirklich löschen?"
        str_Titel = "Löschen Bilder der Person"
        ' Same confirmation style as the grid deletes: No is the default button, and only an
        ' explicit No stops the delete.
        style = vbYesNo + vbCritical + vbDefaultButton2
        response = MsgBox(str_Msg, style, str_Titel)
        If response = vbNo Then    ' User will nicht löschen.
            Exit Sub
        End If
        ' The database entry is removed first, then the file at str_Path_2. File.Delete raises no
        ' error when the file does not exist.
        Bild_Delete()

        System.IO.File.Delete(str_Path_2)
        ' The picture box is cleared so it stops showing the removed image before the list
        ' reloads.
        pbx_01_01.Image = Nothing
        Tab_Bilder()
        Bilder_Load()
        '
    End Sub

    '        =================
    '        === Tab-Click ===
    '        =================
    Private Sub Tb1_Selected(sender As Object, e As TabControlEventArgs) Handles tb1.Selected
        '
        int_Sel_Tab = e.TabPageIndex
        ' The Selected event gives the page index, 0 for the first tab. It is stored in
        ' int_Sel_Tab before Tab_Reiter_Change, which takes no arguments.
        Tab_Reiter_Change()
        '
    End Sub

    '        =======================
    '        === ComboBox       ===
    '        =======================

    Private Sub Cbx_11_Konf_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_11_Konf.SelectedIndexChanged
        '31.12.2019: auf Text geändert
        int_Konf = cbx_11_Konf.SelectedIndex
        '       Fehlabfrage
        If int_Konf < 0 Then int_Konf = 0
        ' An index of -1, which appears when the selection is cleared, is clamped to 0 so Items(0)
        ' is used. The box's Text is then set to that item, so no selection shows the first entry.
        cbx_11_Konf.Text = cbx_11_Konf.Items(int_Konf)
    End Sub
    '
    Private Sub Cbx_10_GDat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_10_GDat.SelectedIndexChanged
        '31.12.2019: auf Text geändert
        int_GDat_Art = cbx_10_GDat.SelectedIndex
        If int_GDat_Art < 0 Then int_GDat_Art = 0
        ' The same clamp applies here. Both the index and the item text of the birth-date kind are
        ' kept, in int_GDat_Art and str_GDat_Art, so the two stay in step.
        str_GDat_Art = cbx_10_GDat.Items(int_GDat_Art)
    End Sub
    '
    Private Sub Cbx_10_SDat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_10_SDat.SelectedIndexChanged
        '      31.12.2019: auf Text geändert
        int_SDat_Art = cbx_10_SDat.SelectedIndex
        If int_SDat_Art < 0 Then int_SDat_Art = 0
        ' Death-date kind: -1 becomes 0, and index and text are kept as a pair.
        str_SDat_Art = cbx_10_SDat.Items(int_SDat_Art)
    End Sub
    '
    '       ================
    '       === ComboBox ===
    '       ================
    '
    Private Sub Cbx_11_TDat_Art_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_11_TDat_Art.SelectedIndexChanged
        '31.12.2019: auf Text geändert
        int_TDat_Art = cbx_11_TDat_Art.SelectedIndex
        If int_TDat_Art < 0 Then int_TDat_Art = 0
        ' Baptism-date kind, kept the same way as the birth-date kind.
        str_TDat_Art = cbx_11_TDat_Art.Items(int_TDat_Art)
    End Sub
    '
    Private Sub Cbx_11_FDat_Art_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_11_FDat_Art.SelectedIndexChanged
        '31.12.2019: auf Text geändert
        int_FDat_Art = cbx_11_FDat_Art.SelectedIndex
        If int_FDat_Art < 0 Then int_FDat_Art = 0
        ' Confirmation-date kind, with the same clamp to index 0.
        str_FDat_Art = cbx_11_FDat_Art.Items(int_FDat_Art)
    End Sub
    '
    Private Sub Cbx_12_BDat_Art_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_12_BDat_Art.SelectedIndexChanged
        '31.12.2019: auf Text geändert
        int_BDat_Art = cbx_12_BDat_Art.SelectedIndex
        If int_BDat_Art < 0 Then int_BDat_Art = 0
        ' Burial-date kind, with the same clamp to index 0.
        str_BDat_Art = cbx_12_BDat_Art.Items(int_BDat_Art)
    End Sub

    Private Sub Cbx_13_EDat1_Art_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_13_EDat1_Art.SelectedIndexChanged
        '31.12.2019: auf Text geändert
        int_EDat1_Art = cbx_13_EDat1_Art.SelectedIndex
        If int_EDat1_Art < 0 Then int_EDat1_Art = 0
        ' The three marriage-date boxes each keep their own index and text pair, EDat1 to EDat3.
        ' These match the date rows Dat1 to Dat3, whose year fields move focus to them.
        str_EDat1_Art = cbx_13_EDat1_Art.Items(int_EDat1_Art)
    End Sub

    Private Sub Cbx_13_EDat2_Art_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_13_EDat2_Art.SelectedIndexChanged
        '31.12.2019: auf Text geändert
        int_EDat2_Art = cbx_13_EDat2_Art.SelectedIndex
        If int_EDat2_Art < 0 Then int_EDat2_Art = 0
        str_EDat2_Art = cbx_13_EDat2_Art.Items(int_EDat2_Art)
    End Sub

    Private Sub Cbx_13_EDat3_Art_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_13_EDat3_Art.SelectedIndexChanged
        '31.12.2019: auf Text geändert
        int_EDat3_Art = cbx_13_EDat3_Art.SelectedIndex
        If int_EDat3_Art < 0 Then int_EDat3_Art = 0
        str_EDat3_Art = cbx_13_EDat3_Art.Items(int_EDat3_Art)
    End Sub

    '        ===============
    '        === Textbox ===
    '        ===============

    '-----------Geburt
    Private Sub Tx_10_GDat_TT_TextChanged(sender As Object, e As EventArgs) Handles tx_10_GDat_TT.TextChanged
        ' Bei Eingabe 2 Stellen, goto MM    
        If Len(tx_10_GDat_TT.Text) = 2 Then
            ' Focus moves on only when the length is exactly 2. Len counts characters, so "1"
            ' waits, "12" jumps to the month, and pasting "123" leaves focus here.
            tx_10_GDat_MM.Focus()
        End If
    End Sub
    '
    Private Sub Tx_10_GDat_MM_TextChanged(sender As Object, e As EventArgs) Handles tx_10_GDat_MM.TextChanged
        ' Bei Eingabe 2 Stellen, goto JJ     
        If Len(tx_10_GDat_MM.Text) = 2 Then
            tx_10_GDat_JJ.Focus()
        End If
    End Sub
    '
    Private Sub Tx_10_GDat_JJ_TextChanged(sender As Object, e As EventArgs) Handles tx_10_GDat_JJ.TextChanged
        ' Bei Eingabe 4 Stellen, goto Art      
        If Len(tx_10_GDat_JJ.Text) = 4 Then
            ' A four-character year sends focus to the date-kind combo box, whose selection fills
            ' int_GDat_Art and str_GDat_Art above.
            cbx_10_GDat.Focus()
        End If
    End Sub
    '-----------Sterbe
    Private Sub Tx_10_SDat_TT_TextChanged(sender As Object, e As EventArgs) Handles tx_10_SDat_TT.TextChanged
        ' Bei Eingabe 2 Stellen, goto MM    
        If Len(tx_10_SDat_TT.Text) = 2 Then
            ' The death-date row uses the same 2, 2 and 4 lengths and ends at cbx_10_SDat.
            tx_10_SDat_MM.Focus()
        End If
    End Sub
    '
    Private Sub Tx_10_SDat_MM_TextChanged(sender As Object, e As EventArgs) Handles tx_10_SDat_MM.TextChanged
        ' Bei Eingabe 2 Stellen, goto JJ     
        If Len(tx_10_SDat_MM.Text) = 2 Then
            tx_10_SDat_JJ.Focus()
        End If
    End Sub
    '
    Private Sub Tx_10_SDat_JJ_TextChanged(sender As Object, e As EventArgs) Handles tx_10_SDat_JJ.TextChanged
        ' Bei Eingabe 4 Stellen, goto Art      
        If Len(tx_10_SDat_JJ.Text) = 4 Then
            cbx_10_SDat.Focus()
        End If
    End Sub
    
    '-----------Taufe
    Private Sub Tx_11_TDat_TT_TextChanged(sender As Object, e As EventArgs) Handles tx_11_TDat_TT.TextChanged
        ' Bei Eingabe 2 Stellen, goto MM    
        If Len(tx_11_TDat_TT.Text) = 2 Then
            ' The baptism date follows the same day, month, year chain, ending at cbx_11_TDat_Art.
            tx_11_TDat_MM.Focus()
        End If
    End Sub
    '
    Private Sub Tx_11_TDat_MM_TextChanged(sender As Object, e As EventArgs) Handles tx_11_TDat_MM.TextChanged
        ' Bei Eingabe 2 Stellen, goto JJ     
        If Len(tx_11_TDat_MM.Text) = 2 Then
            tx_11_TDat_JJ.Focus()
        End If
    End Sub
    '
    Private Sub Tx_11_TDat_JJ_TextChanged(sender As Object, e As EventArgs) Handles tx_11_TDat_JJ.TextChanged
        ' Bei Eingabe 4 Stellen, goto Art      
        If Len(tx_11_TDat_JJ.Text) = 4 Then
            cbx_11_TDat_Art.Focus()
        End If
    End Sub
    
    '-----------Firmung
    Private Sub Tx_11_FDat_TT_TextChanged(sender As Object, e As EventArgs) Handles tx_11_FDat_TT.TextChanged
        ' Bei Eingabe 2 Stellen, goto MM    
        If Len(tx_11_FDat_TT.Text) = 2 Then
            ' The confirmation date follows the same chain, ending at cbx_11_FDat_Art.
            tx_11_FDat_MM.Focus()
        End If
    End Sub
    '
    Private Sub Tx_11_FDat_MM_TextChanged(sender As Object, e As EventArgs) Handles tx_11_FDat_MM.TextChanged
        ' Bei Eingabe 2 Stellen, goto JJ     
        If Len(tx_11_FDat_MM.Text) = 2 Then
            tx_11_FDat_JJ.Focus()
        End If
    End Sub
    '
    Private Sub Tx_11_FDat_JJ_TextChanged(sender As Object, e As EventArgs) Handles tx_11_FDat_JJ.TextChanged
        ' Bei Eingabe 4 Stellen, goto Art      
        If Len(tx_11_FDat_JJ.Text) = 4 Then
            cbx_11_FDat_Art.Focus()
        End If
    End Sub

    '-----------Bestattung
    Private Sub Tx_12_BDat_TT_TextChanged(sender As Object, e As EventArgs) Handles tx_12_BDat_TT.TextChanged
        ' Bei Eingabe 2 Stellen, goto MM    
        If Len(tx_12_BDat_TT.Text) = 2 Then
            ' The burial date follows the same chain, ending at cbx_12_BDat_Art.
            tx_12_BDat_MM.Focus()
        End If
    End Sub
    '
    Private Sub Tx_12_BDat_MM_TextChanged(sender As Object, e As EventArgs) Handles tx_12_BDat_MM.TextChanged
        ' Bei Eingabe 2 Stellen, goto JJ     
        If Len(tx_12_BDat_MM.Text) = 2 Then
            tx_12_BDat_JJ.Focus()
        End If
    End Sub
    '
    Private Sub Tx_12_BDat_JJ_TextChanged(sender As Object, e As EventArgs) Handles tx_12_BDat_JJ.TextChanged
        ' Bei Eingabe 4 Stellen, goto Art      
        If Len(tx_12_BDat_JJ.Text) = 4 Then
            cbx_12_BDat_Art.Focus()
        End If
    End Sub

    '-----------Vermaehlung/Standesamt
    Private Sub Tx_13_Dat1_TT_TextChanged(sender As Object, e As EventArgs) Handles tx_13_Dat1_TT.TextChanged
        ' Bei Eingabe 2 Stellen, goto MM    
        If Len(tx_13_Dat1_TT.Text) = 2 Then
            tx_13_Dat1_MM.Focus()
        End If
    End Sub
    '
    Private Sub Tx_13_Dat1_MM_TextChanged(sender As Object, e As EventArgs) Handles tx_13_Dat1_MM.TextChanged
        ' Bei Eingabe 2 Stellen, goto JJ     
        If Len(tx_13_Dat1_MM.Text) = 2 Then
            tx_13_Dat1_JJ.Focus()
        End If
    End Sub
    '
    Private Sub Tx_13_Dat1_JJ_TextChanged(sender As Object, e As EventArgs) Handles tx_13_Dat1_JJ.TextChanged
        ' Bei Eingabe 4 Stellen, goto Art      
        If Len(tx_13_Dat1_JJ.Text) = 4 Then
            ' The first marriage date's year ends at cbx_13_EDat1_Art; Dat2 and Dat3 end at their
            ' own combo boxes.
            cbx_13_EDat1_Art.Focus()
        End If
    End Sub

    '-----------Vermaehlung/Kirche
    Private Sub Tx_13_Dat2_TT_TextChanged(sender As Object, e As EventArgs) Handles tx_13_Dat2_TT.TextChanged
        ' Bei Eingabe 2 Stellen, goto MM    
        If Len(tx_13_Dat2_TT.Text) = 2 Then
            tx_13_Dat2_MM.Focus()
        End If
    End Sub
    '
    Private Sub Tx_13_Dat2_MM_TextChanged(sender As Object, e As EventArgs) Handles tx_13_Dat2_MM.TextChanged
        ' Bei Eingabe 2 Stellen, goto JJ     
        If Len(tx_13_Dat2_MM.Text) = 2 Then
            tx_13_Dat2_JJ.Focus()
        End If
    End Sub
    '
    Private Sub Tx_13_Dat2_JJ_TextChanged(sender As Object, e As EventArgs) Handles tx_13_Dat2_JJ.TextChanged
        ' Bei Eingabe 4 Stellen, goto Art      
        If Len(tx_13_Dat2_JJ.Text) = 4 Then
            cbx_13_EDat2_Art.Focus()
        End If
    End Sub
    '-----------Scheidung/Trennung
    Private Sub Tx_13_Dat3_TT_TextChanged(sender As Object, e As EventArgs) Handles tx_13_Dat3_TT.TextChanged
        ' Bei Eingabe 2 Stellen, goto MM    
        If Len(tx_13_Dat3_TT.Text) = 2 Then
            tx_13_Dat3_MM.Focus()
        End If
    End Sub
    '
    Private Sub Tx_13_Dat3_MM_TextChanged(sender As Object, e As EventArgs) Handles tx_13_Dat3_MM.TextChanged
        ' Bei Eingabe 2 Stellen, goto JJ     
        If Len(tx_13_Dat3_MM.Text) = 2 Then
            tx_13_Dat3_JJ.Focus()
        End If
    End Sub
    '
    Private Sub Tx_13_Dat3_JJ_TextChanged(sender As Object, e As EventArgs) Handles tx_13_Dat3_JJ.TextChanged
        ' Bei Eingabe 4 Stellen, goto Art      
        If Len(tx_13_Dat3_JJ.Text) = 4 Then
            cbx_13_EDat3_Art.Focus()
        End If
    End Sub

    '-----------Person: Geschlecht
    Private Sub Tx_10_Geschl_TextChanged(sender As Object, e As EventArgs) Handles tx_10_Geschl.TextChanged
        ' Bei Eingabe 1 Stelle, goto Vater (Strings nur in Großbuchstaben)
        If Len(tx_10_Geschl.Text) = 1 Then
            ' Upper-casing assigns Text inside this control's own TextChanged handler, so the
            ' handler re-enters. The text is still one character there, and focus ends on
            ' tx_10_Vater either way. A second typed character gives length 2, which does nothing.
            tx_10_Geschl.Text = tx_10_Geschl.Text.ToUpper()
            tx_10_Vater.Focus()
        End If
    End Sub

    '-----------Person: Name
    Private Sub Tx_10_Name_TextChanged(sender As Object, e As EventArgs) Handles tx_10_Name.TextChanged
        '
        Change_Button(True)
        '
    End Sub
    '
    '-----------Person: Lost
    Private Sub Tx_10_Name_Lost(sender As Object, e As EventArgs) Handles tx_10_Name.LostFocus
        ' Bei Verlassen Feld Nachname, Geburtsname auf Nachname, wenn leer
        If int_Merk_Neu = 0 Then
            ' The surname is copied only when int_Merk_Neu is 0 and the birth-name field is empty,
            ' so an existing birth name is never overwritten. For example, leaving the surname
            ' field with an empty birth name fills the birth name with the same text.
            If tx_10_GebName.Text = "" Then
                tx_10_GebName.Text = tx_10_Name.Text
            End If
        End If
    End Sub

    '-----------Geburtsort    
    '
    Private Sub Tx_10_GOrt_TextChanged(sender As Object, e As EventArgs) Handles tx_10_GOrt.TextChanged
        '
        Dim myStr As String = sender.Text
        '
    End Sub
    '
    Private Sub Tx_10_GOrt_LostFocus(sender As Object, e As EventArgs) Handles tx_10_GOrt.LostFocus
        '
        str_TX_Ort1 = tx_10_GOrt.Text
        ' Orte_Add takes no arguments, so the place reaches it through shared fields. Ort2 and
        ' Ort3 are cleared so values left by an earlier caller do not travel along with the
        ' birthplace.
        str_TX_Ort2 = ""
        str_TX_Ort3 = ""
        Orte_Add()

    End Sub
    '
    Private Sub Tx_10_SOrt_LostFocus(sender As Object, e As EventArgs) Handles tx_10_SOrt.LostFocus
        ' The death place goes through the same three fields, again with Ort2 and Ort3 emptied
        ' first.
        str_TX_Ort1 = tx_10_SOrt.Text
        str_TX_Ort2 = ""
        str_TX_Ort3 = ""
        Orte_Add()

    End Sub

    '        ===============
    '        === Buttons ===
    '        ===============

    Private Sub Bt_xx_OK_Click(sender As Object, e As EventArgs) Handles bt_xx_OK.Click
        ' Person_Neu runs only when int_Merk_Neu is 0; the menu item for a new person applies the
        ' same test, so both entry points follow one rule.
        If int_Merk_Neu = 0 Then
            'Verhindert Doppelspeicherung
            Person_Neu()
        End If
    End Sub

    Private Sub Bt_xx_Cancel_Click(sender As Object, e As EventArgs)

    End Sub

    '      ================
    '      === Menüpunkt===
    '      ================
    '       === Menüpunkt Util
    Private Sub Mn_Util_Search_Click(sender As Object, e As EventArgs) Handles mn_Util_Search.Click
        ' Update_Search is called directly, without setting int_Merk_STyp or str_Aufgabe.
        Update_Search()
    End Sub

    '        ===============
    '        === Textbox ===
    '        ===============
    '
    Private Sub Tx_14_Dat1_TT_TextChanged(sender As Object, e As EventArgs) Handles tx_14_Dat1_TT.TextChanged
        ' Bei Eingabe 2 Stellen, goto MM    
        If Len(tx_14_Dat1_TT.Text) = 2 Then
            tx_14_Dat1_MM.Focus()
        End If
    End Sub
    '
    Private Sub Tx_14_Dat1_MM_TextChanged(sender As Object, e As EventArgs) Handles tx_14_Dat1_MM.TextChanged
        ' Bei Eingabe 2 Stellen, goto JJ     
        If Len(tx_14_Dat1_MM.Text) = 2 Then
            tx_14_Dat1_JJ.Focus()
        End If
    End Sub
    '
    Private Sub Tx_14_Dat1_JJ_TextChanged(sender As Object, e As EventArgs) Handles tx_14_Dat1_JJ.TextChanged
        ' Bei Eingabe 4 Stellen, goto TT2     
        If Len(tx_14_Dat1_JJ.Text) = 4 Then
            ' The first date's year moves to the second date's day field instead of to a combo
            ' box, which chains both dates of this tab. The second year then moves to tx_14_Tel1.
            tx_14_Dat2_TT.Focus()
        End If
    End Sub
    '
    Private Sub Tx_14_Dat2_TT_TextChanged(sender As Object, e As EventArgs) Handles tx_14_Dat2_TT.TextChanged
        ' Bei Eingabe 2 Stellen, goto MM2 
        If Len(tx_14_Dat2_TT.Text) = 2 Then
            tx_14_Dat2_MM.Focus()
        End If
    End Sub
    '
    Private Sub Tx_14_Dat2_MM_TextChanged(sender As Object, e As EventArgs) Handles tx_14_Dat2_MM.TextChanged
        ' Bei Eingabe 2 Stellen, goto JJ2  
        If Len(tx_14_Dat2_MM.Text) = 2 Then
            tx_14_Dat2_JJ.Focus()
        End If
    End Sub
    '
    Private Sub Tx_14_Dat2_JJ_TextChanged(sender As Object, e As EventArgs) Handles tx_14_Dat2_JJ.TextChanged
        ' Bei Eingabe 4 Stellen, goto Tel1
        If Len(tx_14_Dat2_JJ.Text) = 4 Then
            tx_14_Tel1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Tab 15 repeats the two-date chain of tab 14, with the same 2, 2 and 4 lengths.
    ''' </summary>
    Private Sub Tx_15_Dat1_TT_TextChanged(sender As Object, e As EventArgs) Handles tx_15_Dat1_TT.TextChanged
        ' Bei Eingabe 2 Stellen, goto MM    
        If Len(tx_15_Dat1_TT.Text) = 2 Then
            tx_15_Dat1_MM.Focus()
        End If
    End Sub
    '
    Private Sub Tx_15_Dat1_MM_TextChanged(sender As Object, e As EventArgs) Handles tx_15_Dat1_MM.TextChanged
        ' Bei Eingabe 2 Stellen, goto JJ     
        If Len(tx_15_Dat1_MM.Text) = 2 Then
            tx_15_Dat1_JJ.Focus()
        End If
    End Sub
    '
    Private Sub Tx_15_Dat1_JJ_TextChanged(sender As Object, e As EventArgs) Handles tx_15_Dat1_JJ.TextChanged
        ' Bei Eingabe 4 Stellen, goto TT2     
        If Len(tx_15_Dat1_JJ.Text) = 4 Then
            tx_15_Dat2_TT.Focus()
        End If
    End Sub
    '
    Private Sub Tx_15_Dat2_TT_TextChanged(sender As Object, e As EventArgs) Handles tx_15_Dat2_TT.TextChanged
        ' Bei Eingabe 2 Stellen, goto MM2 
        If Len(tx_15_Dat2_TT.Text) = 2 Then
            tx_15_Dat2_MM.Focus()
        End If
    End Sub
    '
    Private Sub Tx_15_Dat2_MM_TextChanged(sender As Object, e As EventArgs) Handles tx_15_Dat2_MM.TextChanged
        ' Bei Eingabe 2 Stellen, goto JJ2  
        If Len(tx_15_Dat2_MM.Text) = 2 Then
            tx_15_Dat2_JJ.Focus()
        End If
    End Sub

    Private Sub Tx_15_Dat2_JJ_TextChanged(sender As Object, e As EventArgs) Handles tx_15_Dat2_JJ.TextChanged
        ' Bei Eingabe 4 Stellen, goto Beruf
        If Len(tx_15_Dat2_JJ.Text) = 4 Then
            ' The second date's year hands focus to tx_15_Beruf instead of a telephone field.
            tx_15_Beruf.Focus()
        End If
    End Sub

    '      ================
    '      === Menüpunkt===
    '      ================

    '      ==== DB
    Private Sub Mn1_DB_Auswahl_Click(sender As Object, e As EventArgs) Handles mn11_DB_Auswahl1.Click
        ' Show opens the database form without blocking, so this handler returns at once.
        GalvaTor_DB.Show()
    End Sub

    Private Sub Mn1_DB_Neu_Click(sender As Object, e As EventArgs) Handles mn12_DB_Neu1.Click
        DB_Create()
    End Sub

    '      ==== Import
    Private Sub Mn1_Import_Click(sender As Object, e As EventArgs) Handles mn13_Import1.Click

    End Sub

    ''' <summary>
    ''' After this import the base data is reread with Person_Read_t01_Basis. The GedCom import
    ''' below is not followed by such a reread.
    ''' </summary>
    Private Sub Mn131_ImpGM_Click(sender As Object, e As EventArgs) Handles mn131_ImpGM.Click
        Imp_GenMaster()
        Person_Read_t01_Basis()
    End Sub
    '
    Private Sub Mn132_Imp_GC_Click(sender As Object, e As EventArgs) Handles mn132_Imp_GC.Click
        Imp_GedCom()
    End Sub

    '      ==== Export
    Private Sub Mn1_Export1_Click(sender As Object, e As EventArgs) Handles mn14_Export1.Click

    End Sub

    Private Sub Mn_141_ExpGC_Click(sender As Object, e As EventArgs) Handles mn_141_ExpGC.Click
        Exp_GedCom()
    End Sub

    '      ==== Drucker: 26.12.2019 eingebaut
    Private Sub Mn1_Drucker_Click(sender As Object, e As EventArgs) Handles mn1_Drucker.Click
        '
        PrintDialog.ShowDialog()
    End Sub

    '      ==== Monitor
    Private Sub Mn1_Monitor_Click(sender As Object, e As EventArgs) Handles mn15_Monitor1.Click

    End Sub

    ''' <summary>
    ''' The chosen number goes into int_Monitor before Mask_Pos, which takes no arguments. The three
    ''' items differ only in the value 1, 2 or 3.
    ''' </summary>
    Private Sub Mn16_1_Click(sender As Object, e As EventArgs) Handles mn161_1.Click
        int_Monitor = 1
        Mask_Pos()
    End Sub

    Private Sub Mn16_2_Click(sender As Object, e As EventArgs) Handles mn161_2.Click
        int_Monitor = 2
        Mask_Pos()
    End Sub

    Private Sub Mn_16_3_Click(sender As Object, e As EventArgs) Handles mn161_3.Click
        int_Monitor = 3
        Mask_Pos()
    End Sub

    '      ==== Mn-Ende
    Private Sub Mn1_Progende1_Click(sender As Object, e As EventArgs) Handles mn19_Progende1.Click
        ' Parameter_Save must come first. End stops the program at once without raising the form's
        ' closing events, so nothing after it runs.
        Parameter_Save()
        End
    End Sub

    '       === Menüpunkt Bearbeiten
    Private Sub Mn_Bearbeiten_Click(sender As Object, e As EventArgs) Handles mn2_Bearbeiten.Click
    End Sub

    '      ==== Person_Neu
    Private Sub Mn2_Person_Neu_Click(sender As Object, e As EventArgs) Handles mn21_Person_Neu.Click
        If int_Merk_Neu = 0 Then Person_Neu()   ' as OK: only in new-person mode
    End Sub

    '      ==== Person_Change (14.04.20)
    Private Sub Mn2_Aendern_Click(sender As Object, e As EventArgs) Handles mn22_Aendern.Click

    End Sub
    '      ==== Person_Delete (16.04.20)
    Private Sub Mn2_Loeschen_Click(sender As Object, e As EventArgs) Handles mn23_Loeschen.Click
        Person_Delete()
    End Sub
    '
    '      ==== Person_Search (03.04.20)
    Private Sub Mn2_Search_Click(sender As Object, e As EventArgs) Handles mn24_Search.Click
        ' Code 1 selects the plain person search; the relation buttons use 2 to 7 for the same
        ' search mask.
        int_Merk_STyp = 1
        Maskenwechsel_Search()
    End Sub
    '
    '      ==== Konsistenz
    Private Sub Mn2_Konsistenz_Click(sender As Object, e As EventArgs) Handles mn25_Konsistenz.Click

    End Sub

    '        ===============
    '        === Menüpunkt==
    '        ===============

    '      ==== Report
    Private Sub Mn3_Liste_NF_Click(sender As Object, e As EventArgs) Handles mn31_Liste_NF.Click
        Nachfahren()
    End Sub

    Private Sub Mn3_Liste_VF_Click(sender As Object, e As EventArgs) Handles mn32_Liste_VF.Click
        Vorfahren()
    End Sub

    '        ===============
    '        === Menüpunkt==
    '        ===============

    '      ==== Grafik
    Private Sub Mn_Grafik_Click(sender As Object, e As EventArgs) Handles mn4_Grafik.Click

    End Sub
    '        ===============
    '        === Menüpunkt==
    '        ===============

    Private Sub Mn_Aufgaben_Click(sender As Object, e As EventArgs) Handles mn5_Aufgaben.Click
        ' lng_HID is reset to 0 before Maskenwechsel_ToDo is called.
        lng_HID = 0
        Maskenwechsel_ToDo()
    End Sub

    '        ===============
    '        === Menüpunkt==
    '        ===============
    '       === Menüpunkt Util
    Private Sub Mn_Util_Click(sender As Object, e As EventArgs) Handles mn6_Util.Click
        '
    End Sub
    '   1) Parameter
    Private Sub Mn6_Para_Click(sender As Object, e As EventArgs) Handles mn61_Para.Click, mn_Parameter.Click
        ' One handler serves two menu items, and both open the parameter mask.
        Maskenwechsel_Para()
    End Sub
    '   2) Search
    Private Sub Mn6_Search_Click(sender As Object, e As EventArgs) Handles mn62_Search.Click
        int_Merk_STyp = 1
        ' This menu sets the same code 1 as the search item under Bearbeiten, so both open the
        ' same plain search.
        Maskenwechsel_Search()
    End Sub
    '   3) Quellen
    Private Sub Mn63_Quellen_Click(sender As Object, e As EventArgs) Handles mn63_Quellen.Click
        ' The wait cursor stays on while Quellen_Neu runs on the form's thread and is reset to the
        ' default afterwards.
        Me.Cursor = Cursors.WaitCursor
        Quellen_Neu()
        Me.Cursor = Cursors.Default
    End Sub
End Class
