' A Windows form that keeps a three-level source hierarchy and works in one of three modes chosen
' by int_QuellMask, which is also the tab index shown: search (0), hierarchy edit (1) or the
' source of one event (2). Level 1 entries are names with short codes, level 2 entries point to a
' level 1 ID, and level 3 entries point to a level 2 ID. The lists are read from module-wide
' arrays (str_Q1, str_Q2, str_Q3 with their parent arrays). Choosing an entry at any level sets
' int_Sel_t31/32/33 and refills the lists below it, and OK writes the levels top-down. After each
' insert or update, Fuellen_Quellen_Qx reloads the matching array so that later lookups in this
' form see the new rows.
Imports System.Data.OleDb

Public Class GalvaTor_Quelle
    ''' <summary>
    ''' Resets the form for each opening: the level 3 controls start hidden, the buttons are chosen
    ''' by mode, the event texts come from the stored source or from defaults, and the three
    ''' selections start unset.
    ''' </summary>
    Private Sub GalvaTor_Quelle_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Quellenverwaltung
        Mask_Pos_Quelle()
        Listbox1_Fuellen()

        ' These controls are shown again only by Pruef_Stufe3, which needs a level 1 short code
        ' that contains "KB".
        lbx_t33.Visible = False
        lbx_E33.Visible = False
        cbx_t33_Detail.Visible = False
        lbl_t33_Detail.Visible = False
        lbl_t33_Head.Visible = False

        ' In search mode, Go and End take the place of the edit buttons. In the other modes the
        ' designer's visibility stays as it is.
        If int_QuellMask = 0 Then ' Suchmaske ermöglichen
            bt_Q_OK.Visible = False
            bt_Q_Cancel.Visible = False
            bt_Q_Del.Visible = False

            bt_QGo.Visible = True
            bt_QEnd.Visible = True
        End If

        ' int_QuellenTyp indexes str_QuellenTyp, p_str_Quelle and int_Event_OK, so it must lie
        ' within the bounds of all three arrays.
        lbl_3x_QTyp.Text = "Ereignis: " + str_QuellenTyp(int_QuellenTyp)
        If int_QuellenTyp = 1 Then lbl_3x_Event.Text = (p_str_GUrk)
        If int_QuellenTyp = 2 Then lbl_3x_Event.Text = (p_str_GUrk2)
        If int_QuellenTyp = 3 Then lbl_3x_Event.Text = (p_str_SUrk)
        If int_QuellenTyp = 4 Then lbl_3x_Event.Text = (p_str_SUrk2)
        If int_QuellenTyp = 5 Then lbl_3x_Event.Text = (p_str_TUrk)
        If int_QuellenTyp = 6 Then lbl_3x_Event.Text = (p_str_FUrk)
        If int_QuellenTyp = 7 Then lbl_3x_Event.Text = (p_str_BUrk1)
        If int_QuellenTyp = 8 Then lbl_3x_Event.Text = (p_str_BUrk2)
        lbl_3x_Event.Text = (p_str_Quelle(int_QuellenTyp))

        ' Teile, Detail und Bemerkung eines früheren Aufrufs nicht in diese Quelle übernehmen
        str_QX1 = "" : str_QX2 = "" : str_QX3 = "" : str_QX4 = "" : str_Q_Bemerk = ""
        ' An int_Event_OK value of 0 means no source is stored for this event type yet. The date
        ' then defaults to str_AktDatP. Any other value loads the stored source through
        ' Quellen_Read.
        If int_Event_OK(int_QuellenTyp) = 0 Then
            tx_3x_Datum.Text = str_AktDatP
            tx_3x_Bem.Text = ""
        Else
            Quellen_Read()
            tx_3x_Detail.Text = p_str_Detail ' Parameter von Quellen_Read
            tx_3x_Datum.Text = p_str_DatQ
            tx_3x_Bem.Text = p_str_Bem
            ' Delete becomes visible whenever a stored source exists, even in search mode, where
            ' it was hidden a few lines above.
            bt_Q_Del.Visible = True
        End If

        ' -1 means "nothing chosen". OK creates a new entry for a level below 0, and Start leaves
        ' such a level out of the filter. A stored event source keeps its levels.
        int_Sel_t31 = -1
        int_Sel_t32 = -1 ' Quellen-Ortsbezeichnung
        int_Sel_t33 = -1
        ' In a single-line If, every colon-separated statement belongs to the condition, so all
        ' three levels are taken from the stored source only in event mode.
        If int_QuellMask = 2 And int_Event_OK(int_QuellenTyp) <> 0 Then int_Sel_t31 = p_int_Event : int_Sel_t32 = p_int_Ort : int_Sel_t33 = p_int_KB

        ' The tab order must match the mask values 0, 1 and 2, because the mask is used directly
        ' as the tab index.
        tb_Quelle.SelectTab(int_QuellMask)
        tb_Quelle.Show()
    End Sub

    ''' <summary>
    ''' The combo box, the grid and the list box for level 1 all pass the chosen text through
    ''' str_Sel31_Bez. Pos_Tab_Ermitteln31 then finds the ID by name, so when two entries share a
    ''' name the lowest index wins.
    ''' </summary>
    Private Sub Cbx_t31_Bez_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_t31_Bez.SelectedIndexChanged
        str_Sel31_Bez = cbx_t31_Bez.SelectedItem
        Pos_Tab_Ermitteln31()
    End Sub

    Private Sub Dgv_Q1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_Q1.CellContentClick

        ' Column 0 of the grid holds the name, because Listbox1_Fuellen adds each row as (name,
        ' short code).
        str_Sel31_Bez = (dgv_Q1.CurrentRow.Cells(0).Value)
        Pos_Tab_Ermitteln31()

    End Sub
    Private Sub Lbx_E31_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbx_E31.SelectedIndexChanged
        str_Sel31_Bez = lbx_E31.SelectedItem
        Pos_Tab_Ermitteln31()
    End Sub

    ''' <summary>
    ''' Level 2 texts are resolved only within the currently selected level 1 entry. See
    ''' Pos_Tab_Ermitteln32.
    ''' </summary>
    Private Sub Cbx_t32_Ort_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_t32_Ort.SelectedIndexChanged
        str_Sel32_Bez = cbx_t32_Ort.SelectedItem
        Pos_Tab_Ermitteln32()
    End Sub

    Private Sub Lbx_t32_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbx_t32.SelectedIndexChanged
        str_Sel32_Bez = lbx_t32.SelectedItem
        Pos_Tab_Ermitteln32()
    End Sub

    Private Sub Lbx_E32_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbx_E32.SelectedIndexChanged
        str_Sel32_Bez = lbx_E32.SelectedItem
        Pos_Tab_Ermitteln32()
    End Sub

    ''' <summary>
    ''' Level 3 texts are resolved only within the currently selected level 2 entry. See
    ''' Pos_Tab_Ermitteln33.
    ''' </summary>
    Private Sub Cbx_t33_Detail_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_t33_Detail.SelectedIndexChanged
        str_Sel33_Bez = cbx_t33_Detail.SelectedItem
        Pos_Tab_Ermitteln33()
    End Sub

    Private Sub Lbx_t33_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbx_t33.SelectedIndexChanged
        str_Sel33_Bez = lbx_t33.SelectedItem
        Pos_Tab_Ermitteln33()
    End Sub

    Private Sub Lbx_E33_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbx_E33.SelectedIndexChanged
        str_Sel33_Bez = lbx_E33.SelectedItem
        Pos_Tab_Ermitteln33()
    End Sub


    ''' <summary>
    ''' In event mode, int_Event_OK picks update (1) or insert (0); any other value writes nothing.
    ''' In edit mode, the levels are handled top-down. A level with no selection (-1) is created
    ''' first. Because creation sets int_Sel_t3x to the new ID, the following "&gt;= 0" test passes
    ''' in the same click, and the update and the next level run as well. If creation is refused
    ''' (empty or duplicate input), the selection stays -1 and nothing below that level is
    ''' processed.
    ''' </summary>
    Private Sub Bt_Q_OK_Click(sender As Object, e As EventArgs) Handles bt_Q_OK.Click
        If int_QuellMask = 2 Then
            If int_Event_OK(int_QuellenTyp) = 1 Then Quellen_Update()
            If int_Event_OK(int_QuellenTyp) = 0 Then Quellen_Insert()
        End If

        If int_QuellMask = 1 Then
            ' Stufe 1
            If int_Sel_t31 < 0 Then Quell_Neuanlage31()
            If int_Sel_t31 >= 0 Then
                Quell_Update31()

                ' Stufe 2
                If int_Sel_t32 < 0 Then Quell_Neuanlage32()
                If int_Sel_t32 >= 0 Then
                    Quell_Update32()
                    ' Stufe 3 verarbeiten
                    If int_Sel_t33 < 0 Then
                        Quell_Neuanlage33()
                    Else : Quell_Update33()
                    End If
                End If
            End If
        End If

    End Sub


    Private Sub Bt_Q_Cancel_Click(sender As Object, e As EventArgs) Handles bt_Q_Cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds all three level 1 controls from str_Q1/str_Q1K. The combo box and the list box sort
    ''' once Sorted is set, while the grid keeps ID order.
    ''' </summary>
    Private Sub Listbox1_Fuellen()
        Dim int_Help As Integer = 0
        cbx_t31_Bez.Items.Clear()
        lbx_E31.Items.Clear()
        dgv_Q1.Rows.Clear()

        ' Slots start at index 1 here, whereas the searches in this form scan from index 0.
        For int_Help = 1 To int_AnzQ1
            ' str_Q1 is indexed by t31_ID; an ID that is not in use leaves an empty slot
            If str_Q1(int_Help) Is Nothing Then Continue For
            cbx_t31_Bez.Items.Add(str_Q1(int_Help))
            lbx_E31.Items.Add(str_Q1(int_Help))


            With dgv_Q1.Rows
                .Add(str_Q1(int_Help), str_Q1K(int_Help))
            End With
        Next


        cbx_t31_Bez.Sorted = True
        lbx_E31.Sorted = True

    End Sub

    ''' <summary>
    ''' Clears levels 2 and 3 first, so a child picked under the previous parent is not kept. It
    ''' then searches str_Q1 by name. If no name matches, int_Sel_t31 keeps its earlier value.
    ''' </summary>
    Private Sub Pos_Tab_Ermitteln31()

        lbx_t32.Items.Clear()
        lbx_E32.Items.Clear()
        lbx_t33.Items.Clear()
        lbx_E33.Items.Clear()
        int_Sel_t32 = -1 : int_Sel_t33 = -1 : tx_QN2_Bez.Text = "" : tx_QN3_Bez.Text = ""
        cbx_t32_Ort.Text = "" : cbx_t33_Detail.Text = ""

        For int_Help As Integer = 0 To int_AnzQ1
            If str_Q1(int_Help) = str_Sel31_Bez Then
                int_Sel_t31 = int_Help
                str_Sel_Kurz = str_Q1K(int_Help)
                tx_QN1_Bez.Text = (str_Sel31_Bez)
                tx_QN1_Kurz.Text = (str_Sel_Kurz)

                ' Snapshot of name and short code as they were when chosen. Quell_Update31
                ' compares the text boxes with this snapshot to skip unchanged entries.
                p_str_Q1H = (str_Sel31_Bez)
                p_str_Q2H = (str_Sel_Kurz)
                Pruef_Stufe3(int_Help)
                ' Pushing the counter past the end stops the For after this pass, so the first
                ' match wins.
                int_Help = int_AnzQ1 + 1
            End If
        Next
        ' Auswahl_T32 filters on int_Sel_t31, so this call must come after the search has set it.
        Auswahl_T32() ' Stufe 2 in CBX und LBX füllen zur Auswahl
        lbx_t32.Sorted = True
        lbx_E32.Sorted = True
    End Sub

    ''' <summary>
    ''' Resolves the level 2 text to an index whose parent is the selected level 1 ID. The search
    ''' runs only when that ID is above 0, so with index 0 or no selection, int_Sel_t32 stays -1.
    ''' </summary>
    Private Sub Pos_Tab_Ermitteln32()
        ' auflisten Items aus table 2
        lbx_t33.Items.Clear()
        lbx_E33.Items.Clear()
        int_Sel_t33 = -1 : tx_QN3_Bez.Text = "" : cbx_t33_Detail.Text = ""
        If int_Sel_t31 > 0 Then
            For int_Help As Integer = 0 To int_AnzQ2
                If str_Q2(int_Help) = str_Sel32_Bez And int_Q2_Typ(int_Help) = int_Sel_t31 Then
                    int_Sel_t32 = int_Help
                    int_t13_Ort = int_Help
                    str_Sel_Ort = str_Q2(int_Help)
                    tx_QN2_Bez.Text = str_Sel_Ort
                    ' Snapshot for Quell_Update32's check for an unchanged name.
                    p_str_Q3H = str_Sel_Ort
                    int_Help = int_AnzQ2 + 1
                End If
            Next
        End If
        Auswahl_T33() ' Stufe 3 in CBX und LBX füllen zur Auswahl
        lbx_t33.Sorted = True
        lbx_E33.Sorted = True

        ' Preview of the source text as short code, "/ " and place, for example "AB/ Mitte".
        str_Quelltext = str_Sel_Kurz + "/ " + str_Sel_Ort
        lbl_3x_Neu.Text = str_Quelltext
    End Sub

    ''' <summary>
    ''' Resolves the level 3 text under the selected level 2 index, and only when that index is
    ''' above 0. Without a match, str_Sel_Detail keeps its previous text, which then still appears
    ''' in the preview.
    ''' </summary>
    Private Sub Pos_Tab_Ermitteln33()
        ' auflisten Items aus table 3

        If int_Sel_t32 > 0 Then
            For int_Help As Integer = 0 To int_AnzQ3
                If str_Q3(int_Help) = str_Sel33_Bez Then
                    If int_Q3_Ort(int_Help) = int_Sel_t32 Then
                        int_Sel_t33 = int_Help
                        str_Sel_Detail = str_Q3(int_Help)
                        tx_QN3_Bez.Text = str_Sel_Detail
                        p_str_Q5H = str_Sel_Detail
                        int_Help = int_AnzQ3 + 1
                    End If
                End If
            Next
        End If
        str_Quelltext = str_Sel_Kurz + "/" + str_Sel_Detail + "/" + str_Sel_Ort

        lbl_3x_Neu.Text = str_Quelltext

    End Sub

    Private Sub Bt_Q_Del_Click(sender As Object, e As EventArgs) Handles bt_Q_Del.Click
        Quellen_Delete()
    End Sub

    ''' <summary>
    ''' Lists the level 2 entries whose stored parent equals int_Sel_t31. With -1, only entries
    ''' stored with parent -1 appear.
    ''' </summary>
    Private Sub Auswahl_T32()
        Dim int_Help As Integer
        cbx_t32_Ort.Items.Clear()

        lbx_t32.Items.Clear()
        lbx_E32.Items.Clear()

        For int_Help = 0 To int_AnzQ2
            If int_Q2_Typ(int_Help) = int_Sel_t31 Then

                cbx_t32_Ort.Items.Add(str_Q2(int_Help))
                lbx_t32.Items.Add(str_Q2(int_Help))
                lbx_E32.Items.Add(str_Q2(int_Help))
            End If
        Next

        cbx_t32_Ort.Sorted = True
        lbx_t32.Sorted = True
        lbx_E32.Sorted = True
    End Sub

    ''' <summary>
    ''' Lists the level 3 entries whose stored parent equals int_Sel_t32, in the same way as
    ''' Auswahl_T32.
    ''' </summary>
    Private Sub Auswahl_T33()
        Dim int_Help As Integer
        cbx_t33_Detail.Items.Clear()

        lbx_t33.Items.Clear()
        lbx_E33.Items.Clear()

        For int_Help = 0 To int_AnzQ3
            If int_Q3_Ort(int_Help) = int_Sel_t32 Then
                cbx_t33_Detail.Items.Add(str_Q3(int_Help))
                lbx_t33.Items.Add(str_Q3(int_Help))
                lbx_E33.Items.Add(str_Q3(int_Help))
            End If
        Next

        cbx_t33_Detail.Sorted = True
        lbx_t33.Sorted = True
        lbx_E33.Sorted = True
    End Sub

    ''' <summary>
    ''' Creates a level 1 entry only when the name is not empty. A duplicate name is refused and
    ''' cleared. A missing short code is refused. A duplicate short code is refused but left in the
    ''' box for editing.
    ''' </summary>
    Private Sub Quell_Neuanlage31()

        If tx_QN1_Bez.Text > "" Then
            Dim int_Help As Integer
            For int_Help = 0 To int_AnzQ1
                If str_Q1(int_Help) = tx_QN1_Bez.Text Then
                    response = MessageBox.Show("Bezeichnung bereits verwendet !", "Info", MessageBoxButtons.OK)
                    tx_QN1_Bez.Text = ""
                    Exit Sub
                End If
            Next

            ' Mindestens Kürzel erfassen
            If tx_QN1_Kurz.Text = "" Then
                response = MessageBox.Show("Kürzel noch erfasssen !", "Info", MessageBoxButtons.OK)
                Exit Sub
            End If

            ' Kürzel vergeben
            For int_Help = 0 To int_AnzQ1
                If str_Q1K(int_Help) = tx_QN1_Kurz.Text Then
                    response = MessageBox.Show("Kürzel bereits verwendet !", "Info", MessageBoxButtons.OK)
                    Exit Sub
                End If
            Next

            DB_Tab_High("t31_ID", "t31_Q1")
            ' The new ID is the current table maximum returned by DB_Tab_High plus one. For
            ' example, a maximum of 12 gives 13, which also becomes the index of the entry in
            ' str_Q1 after reloading.
            dbl_Max_ID = dbl_Max_ID + 1
            str_DBD_t31 = " values ('" + dbl_Max_ID.ToString + "',"
            ' Single quotes are doubled so that names such as O'Neil stay inside the SQL string
            ' literal.
            str_DBD_t31 = str_DBD_t31 + "'" + Replace(tx_QN1_Bez.Text, "'", "''") + "',"
            str_DBD_t31 = str_DBD_t31 + "'" + Replace(tx_QN1_Kurz.Text, "'", "''") + "')"

            ' str_DBS_t31 supplies the column part placed in front of the values clause. The
            ' values must keep its order: ID, name, short code.
            str_Tab = str_DBS_t31 + str_DBD_t31
            mySelect.CommandText = "insert into t31_Q1 " + str_Tab

            DB_Execute()
            int_Sel_t31 = dbl_Max_ID

            ' The arrays must be reloaded before Listbox1_Fuellen, because the controls are
            ' rebuilt from them.
            Fuellen_Quellen_Q1()
            Listbox1_Fuellen()

        End If
    End Sub

    ''' <summary>
    ''' Writes only when the name or the short code differs from the snapshot taken at selection,
    ''' and updates the row with ID int_Sel_t31.
    ''' </summary>
    Private Sub Quell_Update31()
        ' neu holen ID und MX (ID)
        If tx_QN1_Bez.Text = p_str_Q1H And tx_QN1_Kurz.Text = p_str_Q2H Then Exit Sub

        str_Tab = "t31_Bezeichnung = '" + Replace(tx_QN1_Bez.Text, "'", "''") + "', "
        str_Tab = str_Tab + "t31_Kurz = '" + Replace(tx_QN1_Kurz.Text, "'", "''") + "'"
        mySelect.CommandText = "update t31_Q1 set " + str_Tab +
             " where t31_ID = " + int_Sel_t31.ToString
        DB_Execute()
        Fuellen_Quellen_Q1()

    End Sub

    Private Sub Quell_Delete()

    End Sub

    ''' <summary>
    ''' A name counts as a duplicate only under the same level 1 parent, so the same place may exist
    ''' under different level 1 entries.
    ''' </summary>
    Private Sub Quell_Neuanlage32()

        If tx_QN2_Bez.Text > "" Then
            Dim int_Help As Integer
            For int_Help = 0 To int_AnzQ2
                If str_Q2(int_Help) = tx_QN2_Bez.Text And int_Q2_Typ(int_Help) = int_Sel_t31 Then
                    response = MessageBox.Show("Kombi Bezeichnugn/Ort bereits vorhanden !", "Info", MessageBoxButtons.OK)
                    tx_QN2_Bez.Text = ""
                    Exit Sub
                End If
            Next

            ' neu holen ID und MX (ID)
            DB_Tab_High("t32_ID", "t32_Q2")
            dbl_Max_ID = dbl_Max_ID + 1
            Dim int_VG As Integer
            ' The stored parent is the selected level 1 ID (the index into str_Q1).
            int_VG = int_Sel_t31
            str_DBD_t32 = " values ('" + dbl_Max_ID.ToString + "',"
            str_DBD_t32 = str_DBD_t32 + "'" + int_VG.ToString + "',"
            str_DBD_t32 = str_DBD_t32 + "'" + Replace(tx_QN2_Bez.Text, "'", "''") + "',"
            ' The remark box supplies the fourth value after ID, parent and name, following the
            ' columns in str_DBS_t32.
            str_DBD_t32 = str_DBD_t32 + "'" + Replace(tx_QN2_Bem.Text, "'", "''") + "')"

            str_Tab = str_DBS_t32 + str_DBD_t32
            mySelect.CommandText = "insert into t32_Q2 " + str_Tab
            DB_Execute()
            int_Sel_t32 = dbl_Max_ID

            Fuellen_Quellen_Q2()
            Auswahl_T32()
        End If
    End Sub

    ''' <summary>
    ''' Compares only the name with the snapshot. When it differs, the parent is rewritten from
    ''' int_Sel_t31 as well.
    ''' </summary>
    Private Sub Quell_Update32()
        ' neu holen ID und MX (ID)

        If tx_QN2_Bez.Text = p_str_Q3H Then Exit Sub

        str_Tab = "t32_Typ = '" + int_Sel_t31.ToString + "', "
        str_Tab = str_Tab + "t32_Ort = '" + Replace(tx_QN2_Bez.Text, "'", "''") + "'"
        mySelect.CommandText = "update t32_Q2 set " + str_Tab +
             " where t32_ID = " + int_Sel_t32.ToString
        DB_Execute()
        Fuellen_Quellen_Q2()


    End Sub

    ''' <summary>
    ''' Refuses a detail that already exists under the same level 2 parent and clears both input
    ''' boxes. Otherwise it inserts with max ID + 1, like the other levels.
    ''' </summary>
    Private Sub Quell_Neuanlage33()
        ' neu holen ID und MX (ID)

        If tx_QN3_Bez.Text > "" Then
            Dim int_Help As Integer
            For int_Help = 0 To int_AnzQ3
                If str_Q3(int_Help) = tx_QN3_Bez.Text And int_Q3_Ort(int_Help) = int_Sel_t32 Then
                    response = MessageBox.Show("Kombi Ort/KB bereits vorhanden !", "Info", MessageBoxButtons.OK)
                    tx_QN3_Bez.Text = ""
                    tx_QN3_Bem.Text = ""
                    Exit Sub
                End If
            Next

            DB_Tab_High("t33_ID", "t33_Q3")
            dbl_Max_ID = dbl_Max_ID + 1
            Dim int_VG As Integer
            ' Parent stored as the selected level 2 ID, as for level 2.
            int_VG = int_Sel_t32
            str_DBD_t33 = " values ('" + dbl_Max_ID.ToString + "',"
            str_DBD_t33 = str_DBD_t33 + "'" + int_VG.ToString + "',"
            str_DBD_t33 = str_DBD_t33 + "'" + Replace(tx_QN3_Bez.Text, "'", "''") + "',"
            str_DBD_t33 = str_DBD_t33 + "'" + Replace(tx_QN3_Bem.Text, "'", "''") + "')"

            str_Tab = str_DBS_t33 + str_DBD_t33
            mySelect.CommandText = "insert into t33_Q3 " + str_Tab
            DB_Execute()
            int_Sel_t33 = dbl_Max_ID

            Fuellen_Quellen_Q3()
            Auswahl_T33()
        End If
    End Sub

    ''' <summary>
    ''' Writes only when the detail text differs from the snapshot taken by Pos_Tab_Ermitteln33, and
    ''' rewrites the parent from int_Sel_t32.
    ''' </summary>
    Private Sub Quell_Update33()
        ' neu holen ID und MX (ID)

        If tx_QN3_Bez.Text = p_str_Q5H Then Exit Sub

        str_Tab = "t33_Ort = '" + int_Sel_t32.ToString + "', "
        str_Tab = str_Tab + "t33_Detail = '" + Replace(tx_QN3_Bez.Text, "'", "''") + "'"
        mySelect.CommandText = "update t33_Q3 set " + str_Tab +
             " where t33_ID = " + int_Sel_t33.ToString
        DB_Execute()
        Fuellen_Quellen_Q3()


    End Sub

    ''' <summary>
    ''' InStr is 1-based and returns 0 when there is no match, so any position above 0 means the
    ''' short code contains "KB". Nothing in this form hides these controls again until the next
    ''' Load.
    ''' </summary>
    Private Sub Pruef_Stufe3(in_Help As Integer)
        Dim int_Help As Integer = 0
        ' Im Kürzel 'KB' suchen 
        int_Help = InStr(1, str_Q1K(in_Help), "KB")
        If int_Help > 0 Then
            gbx_QNeu3.Visible = True
            lbx_t33.Visible = True
            lbx_E33.Visible = True
            cbx_t33_Detail.Visible = True
            lbl_t33_Detail.Visible = True
            lbl_t33_Head.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' The detail text is appended with no separator. For example, "AB/Det/Ort" with detail "12"
    ''' becomes "AB/Det/Ort12".
    ''' </summary>
    Private Sub Tx_EX_Detail_TextChanged(sender As Object, e As EventArgs) Handles tx_3x_Detail.TextChanged
        str_QX4 = (tx_3x_Detail.Text)

        str_Quelltext = str_Sel_Kurz + "/" + str_Sel_Detail + "/" + str_Sel_Ort + str_QX4
        lbl_3x_Neu.Text = str_Quelltext
    End Sub

    Private Sub Tx_3x_Datum_TextChanged(sender As Object, e As EventArgs) Handles tx_3x_Datum.TextChanged

    End Sub

    ''' <summary>
    ''' str_Q_Bemerk tracks the remark box. Load clears it first, so a remark from an earlier
    ''' opening is not carried over.
    ''' </summary>
    Private Sub Tx_3x_Bem_TextChanged(sender As Object, e As EventArgs) Handles tx_3x_Bem.TextChanged
        str_Q_Bemerk = tx_3x_Bem.Text
    End Sub

    Private Sub Tx_QN1_Bez_TextChanged(sender As Object, e As EventArgs) Handles tx_QN1_Bez.TextChanged

    End Sub

    Private Sub Tx_QN1_Kurz_TextChanged(sender As Object, e As EventArgs) Handles tx_QN1_Kurz.TextChanged

    End Sub

    Private Sub Tx_QN2_Bez_TextChanged(sender As Object, e As EventArgs) Handles tx_QN2_Bez.TextChanged

    End Sub

    Private Sub Tx_QN2_Bem_TextChanged(sender As Object, e As EventArgs) Handles tx_QN2_Bem.TextChanged

    End Sub

    Private Sub Tx_QN3_Bez_TextChanged(sender As Object, e As EventArgs) Handles tx_QN3_Bez.TextChanged

    End Sub

    Private Sub Tx_QN3_Bem_TextChanged(sender As Object, e As EventArgs) Handles tx_QN3_Bem.TextChanged

    End Sub
    ''' <summary>
    ''' Column 0 holds the ID formatted by Bt_QGo_Click. Code after Me.Close still runs, so the
    ''' chosen record is read after the form closes.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_OrtName.CellContentClick
        dbl_Sel_ID = dgv_OrtName.CurrentRow.Cells(0).Value
        dbl_ID = dbl_Sel_ID
        Me.Close()

        Person_Read_01()
    End Sub
    ''' <summary>
    ''' Builds the filter from the levels that are set. For example, level 1 = 3 and level 2 = 5
    ''' give " where t13_Event = 3 and t13_Ort = 5". It counts the matches first to size the arrays,
    ''' then reads each row.
    ''' </summary>
    Private Sub Bt_QGo_Click(sender As Object, e As EventArgs) Handles bt_QGo.Click
        Dim myReader As OleDbDataReader
        Dim str_Where As String = " where "

        If int_Sel_t31 < 0 And int_Sel_t32 < 0 And int_Sel_t33 < 0 Then
            response = MessageBox.Show("Keine Auswahl erfolgt !", "Info", MessageBoxButtons.OK)
        Else
            If int_Sel_t31 >= 0 Then str_Where = str_Where + "t13_Event = " + int_Sel_t31.ToString
            If int_Sel_t32 >= 0 Then
                If int_Sel_t31 >= 0 Then
                    str_Where = str_Where + " and t13_Ort = " + int_Sel_t32.ToString
                Else
                    str_Where = str_Where + "t13_Ort = " + int_Sel_t32.ToString
                End If
            End If
            If int_Sel_t33 >= 0 Then
                If int_Sel_t32 >= 0 Then
                    str_Where = str_Where + " and t13_KB = " + int_Sel_t33.ToString
                Else
                    str_Where = "t13_KB = " + int_Sel_t33.ToString
                End If
            End If
            int_Anz = GetNumberOfRecordsTyp(con, "t13_Quelle", str_Where)
            ' Splitting at the marker keeps only the original title, so repeated searches replace
            ' the count instead of adding another suffix.
            Me.Text = Split(Me.Text, " - selektiert: ")(0) + " - selektiert: " + int_Anz.ToString
            ' ReDim to int_Anz creates the slots 0 to int_Anz, one more than the count. ReDim
            ' without Preserve also clears any date or detail left from the previous search.
            ReDim int_EVI(int_Anz)
            ReDim int_EV(int_Anz)
            ReDim str_EV(int_Anz)
            ReDim str_ED(int_Anz)

            Dim int_Help As Integer = 0
            mySelect.CommandText = "select * from t13_Quelle " + str_Where
            myReader = mySelect.ExecuteReader
            Do While myReader.Read
                int_EVI(int_Help) = Val(myReader.Item("t13_ID_t01"))
                int_EV(int_Help) = Val(myReader.Item("t13_Typ"))
                ' A null date or detail leaves that slot as Nothing, which shows as an empty grid
                ' cell.
                myNull = IsDBNull(myReader.Item("t13_Datum"))
                If myNull = False Then
                    str_EV(int_Help) = CType(myReader.Item("t13_Datum"), String)
                End If
                myNull = IsDBNull(myReader.Item("t13_Detail"))
                If myNull = False Then
                    str_ED(int_Help) = CType(myReader.Item("t13_Detail"), String)
                End If
                int_Help = int_Help + 1
            Loop
            myReader.Close()

            Dim int_Help2 As Integer
            ' Die angezeigte Person merken: Person_Read_t01_Basis überschreibt dbl_ID und die p_-Felder
            Dim dbl_Merk_ID As Double = dbl_ID
            dgv_OrtName.Rows.Clear()
            For int_Help2 = 0 To int_Help - 1
                ' Person_Read_t01_Basis reads by dbl_ID, so dbl_ID is set for each row before the
                ' name fields are taken.
                dbl_ID = int_EVI(int_Help2)
                Person_Read_t01_Basis()
                With dgv_OrtName
                    ' The format "####0" prints the ID as a whole number with no group separators.
                    ' Grid column 0 therefore parses back as a plain number in the cell click
                    ' handler.
                    .Rows.Add(dbl_ID.ToString("####0"), p_str_Name, p_str_Vorname, str_QuellenTyp(int_EV(int_Help2)), str_EV(int_Help2), str_ED(int_Help2))
                End With
            Next
            ' Restores the record that was active before the search and reads it again, so the
            ' fields the loop overwrote describe that record again.
            dbl_ID = dbl_Merk_ID
            Person_Read_01()
        End If
    End Sub

    Private Sub Bt_QEnd_Click(sender As Object, e As EventArgs) Handles bt_QEnd.Click
        Me.Close()
    End Sub
End Class
