''' <summary>
''' Runs the detail search on the GalvaTor_Search form: it clears and arranges the form's von/bis
''' boxes, checks what was typed, and turns the input into a SQL where clause. Verarb_Detail drives
''' the flow. It counts the filled boxes, seeds the shared str_Where and calls Plausi_Search. Only
''' if int_Merk_Plausi is still 0 afterwards does it call Wherestring and then Cls_02_DB.DB_Sel_All.
''' Plausi_Dat reports through the shared int_Merk_Plausi, which Plausi_Search reads after each
''' call. Wherestring only appends to str_Where, so it relies on Verarb_Detail having reset it
''' first.
''' </summary>
Public Class Cls_30_Search

    ''' <summary>
    ''' Empties all 21 entry boxes, so a search right after this stops at the no-input check in
    ''' Verarb_Detail. It puts the fixed '.' back into the eight separator boxes between day, month
    ''' and year. It then calls TabPos_91 to reapply the tab order and read-only state.
    ''' </summary>
    Public Shared Sub Clear_91()
        ' GalvaTor_Search is the form's default instance, so every routine here reads and writes
        ' that one form.
        Dim Frm As GalvaTor_Search = GalvaTor_Search
        Frm.tx_91_Name_von.Text = ""
        Frm.tx_91_Name_bis.Text = ""
        Frm.tx_91_Vorname_von.Text = ""
        Frm.tx_91_Vorname_bis.Text = ""
        Frm.tx_91_GOrt_von.Text = ""
        Frm.tx_91_GOrt_bis.Text = ""
        Frm.tx_91_GDat_TT_von.Text = ""
        Frm.tx_91_GDat_TT_bis.Text = ""
        Frm.tx_91_GDat_MM_von.Text = ""
        Frm.tx_91_GDat_MM_bis.Text = ""
        Frm.tx_91_GDat_JJ_von.Text = ""
        Frm.tx_91_GDat_JJ_bis.Text = ""
        Frm.tx_91_SDat_TT_von.Text = ""
        Frm.tx_91_SDat_TT_bis.Text = ""
        Frm.tx_91_SDat_MM_von.Text = ""
        Frm.tx_91_SDat_MM_bis.Text = ""
        Frm.tx_91_SDat_JJ_von.Text = ""
        Frm.tx_91_SDat_JJ_bis.Text = ""
        Frm.tx_91_SOrt_von.Text = ""
        Frm.tx_91_SOrt_bis.Text = ""
        Frm.tx_91_Geschlecht.Text = ""

        Frm.tx_91_GDat_P1_von.Text = "."
        Frm.tx_91_GDat_P2_von.Text = "."
        Frm.tx_91_GDat_P1_bis.Text = "."
        Frm.tx_91_GDat_P2_bis.Text = "."
        Frm.tx_91_SDat_P1_von.Text = "."
        Frm.tx_91_SDat_P2_von.Text = "."
        Frm.tx_91_SDat_P1_bis.Text = "."
        Frm.tx_91_SDat_P2_bis.Text = "."
        TabPos_91()
        ' The form is only hidden after a pick, so Load (Mask_Pos_91) does not run again: quick
        ' entry is offered here on each opening, for the search types above 1.
        Frm.bt_91_Neu.Visible = int_Merk_STyp > 1
        ' This only drops the local reference; the form's default instance itself stays alive and
        ' is reached again by the next routine.
        Frm = Nothing
    End Sub

    ''' <summary>
    ''' Sets the tab order so each von box is followed by its bis box. Within a date, day, month and
    ''' year come in turn, with the whole von date before the bis date. The indices run from 0 to 20
    ''' over the 21 entry boxes, matching the boxes that Clear_91 empties and Verarb_Detail counts.
    ''' </summary>
    Shared Sub TabPos_91()

        Dim Frm As GalvaTor_Search = GalvaTor_Search

        Frm.tx_91_Name_von.TabIndex = 0
        Frm.tx_91_Name_bis.TabIndex = 1
        Frm.tx_91_Vorname_von.TabIndex = 2
        Frm.tx_91_Vorname_bis.TabIndex = 3
        Frm.tx_91_GDat_TT_von.TabIndex = 4
        Frm.tx_91_GDat_MM_von.TabIndex = 5
        Frm.tx_91_GDat_JJ_von.TabIndex = 6
        Frm.tx_91_GDat_TT_bis.TabIndex = 7
        Frm.tx_91_GDat_MM_bis.TabIndex = 8
        Frm.tx_91_GDat_JJ_bis.TabIndex = 9
        Frm.tx_91_GOrt_von.TabIndex = 10
        Frm.tx_91_GOrt_bis.TabIndex = 11
        Frm.tx_91_SDat_TT_von.TabIndex = 12
        Frm.tx_91_SDat_MM_von.TabIndex = 13
        Frm.tx_91_SDat_JJ_von.TabIndex = 14
        Frm.tx_91_SDat_TT_bis.TabIndex = 15
        Frm.tx_91_SDat_MM_bis.TabIndex = 16
        Frm.tx_91_SDat_JJ_bis.TabIndex = 17
        Frm.tx_91_SOrt_von.TabIndex = 18
        Frm.tx_91_SOrt_bis.TabIndex = 19
        Frm.tx_91_Geschlecht.TabIndex = 20

        '---------------- Textboxen mit readonly -------

        Frm.tx_91_GDat_von.TabStop = False
        Frm.tx_91_GDat_bis.TabStop = False
        Frm.tx_91_SDat_von.TabStop = False
        Frm.tx_91_SDat_bis.TabStop = False

        ' The separator boxes hold only the '.' written by Clear_91. Taking them out of the tab
        ' order and making them read-only means Tab moves only between the entry boxes and the
        ' dots cannot be typed over.
        Frm.tx_91_GDat_P1_von.TabStop = False
        Frm.tx_91_GDat_P2_von.TabStop = False
        Frm.tx_91_GDat_P1_bis.TabStop = False
        Frm.tx_91_GDat_P2_bis.TabStop = False
        Frm.tx_91_SDat_P1_von.TabStop = False
        Frm.tx_91_SDat_P2_von.TabStop = False
        Frm.tx_91_SDat_P1_bis.TabStop = False
        Frm.tx_91_SDat_P2_bis.TabStop = False

        Frm.tx_91_GDat_von.ReadOnly = True
        Frm.tx_91_GDat_bis.ReadOnly = True
        Frm.tx_91_SDat_von.ReadOnly = True
        Frm.tx_91_SDat_bis.ReadOnly = True

        Frm.tx_91_GDat_P1_von.ReadOnly = True
        Frm.tx_91_GDat_P2_von.ReadOnly = True
        Frm.tx_91_GDat_P1_bis.ReadOnly = True
        Frm.tx_91_GDat_P2_bis.ReadOnly = True
        Frm.tx_91_SDat_P1_von.ReadOnly = True
        Frm.tx_91_SDat_P2_von.ReadOnly = True
        Frm.tx_91_SDat_P1_bis.ReadOnly = True
        Frm.tx_91_SDat_P2_bis.ReadOnly = True

        Frm = Nothing

    End Sub

    ''' <summary>
    ''' Entry point of a search: no check and no query runs unless at least one of the 21 boxes has
    ''' text. Example: if only Name_bis is filled, the count is 1, so the gate and Plausi_Search
    ''' pass, but Wherestring then empties str_Where because no von box was filled.
    ''' </summary>
    Public Shared Sub Verarb_Detail()
        Dim int_Data_Entry As Integer = 0

        Dim Frm As GalvaTor_Search = GalvaTor_Search

        ' For strings, > "" is true for any non-empty text, so each filled box adds one; a box
        ' holding only a space also counts.
        If Frm.tx_91_Name_von.Text > "" Then int_Data_Entry += 1
        If Frm.tx_91_Name_bis.Text > "" Then int_Data_Entry += 1
        If Frm.tx_91_Vorname_von.Text > "" Then int_Data_Entry += 1
        If Frm.tx_91_Vorname_bis.Text > "" Then int_Data_Entry += 1
        If Frm.tx_91_GDat_TT_von.Text > "" Then int_Data_Entry += 1
        If Frm.tx_91_GDat_TT_bis.Text > "" Then int_Data_Entry += 1
        If Frm.tx_91_GDat_MM_von.Text > "" Then int_Data_Entry += 1
        If Frm.tx_91_GDat_MM_bis.Text > "" Then int_Data_Entry += 1
        If Frm.tx_91_GDat_JJ_von.Text > "" Then int_Data_Entry += 1
        If Frm.tx_91_GDat_JJ_bis.Text > "" Then int_Data_Entry += 1
        If Frm.tx_91_GOrt_von.Text > "" Then int_Data_Entry += 1
        If Frm.tx_91_GOrt_bis.Text > "" Then int_Data_Entry += 1
        If Frm.tx_91_SDat_TT_von.Text > "" Then int_Data_Entry += 1
        If Frm.tx_91_SDat_TT_bis.Text > "" Then int_Data_Entry += 1
        If Frm.tx_91_SDat_MM_von.Text > "" Then int_Data_Entry += 1
        If Frm.tx_91_SDat_MM_bis.Text > "" Then int_Data_Entry += 1
        If Frm.tx_91_SDat_JJ_von.Text > "" Then int_Data_Entry += 1
        If Frm.tx_91_SDat_JJ_bis.Text > "" Then int_Data_Entry += 1
        If Frm.tx_91_SOrt_von.Text > "" Then int_Data_Entry += 1
        If Frm.tx_91_SOrt_bis.Text > "" Then int_Data_Entry += 1
        If Frm.tx_91_Geschlecht.Text > "" Then int_Data_Entry += 1

        Frm = Nothing

        If int_Data_Entry = 0 Then
            MsgBox("Keine Eingaben erfolgt!", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Wherestring only appends to str_Where, so it must be seeded here with ' where '.
        ' Otherwise the previous search's conditions would be carried into this one.
        int_Merk_Plausi = 0
        str_Where = " where "

        ' Plausi_Search shows its own message. A non-zero int_Merk_Plausi afterwards means this
        ' search ends without building or running a query.
        Plausi_Search()
        If int_Merk_Plausi <> 0 Then Exit Sub
        Wherestring()
        Cls_02_DB.DB_Sel_All()

    End Sub

    ''' <summary>
    ''' Checks the six birth-date parts, then the birth-date order, then the same for death dates,
    ''' and finally the name and place pairs. It stops at the first problem after showing exactly
    ''' one message. The failure code is left in int_Merk_Plausi for Verarb_Detail, and the order of
    ''' the checks decides which message the user sees.
    ''' </summary>
    Public Shared Sub Plausi_Search()

        Dim str_Dat_bis As String
        Dim str_Dat_von As String

        Dim Frm As GalvaTor_Search = GalvaTor_Search

        'Geburtsdatum
        Plausi_Dat(Frm.tx_91_GDat_TT_von.Text, 1)
        ' Plausi_Dat also returns the code, but it is read here from the shared int_Merk_Plausi: 1
        ' means the number is out of range and 2 means the text is not a number.
        If int_Merk_Plausi = 1 Then
            MsgBox("Tag Geburtsdatum von - falsche Zahl", MsgBoxStyle.OkOnly)
            Exit Sub
        ElseIf int_Merk_Plausi = 2 Then
            MsgBox("Tag Geburtsdatum von - numerischer Wert fehlt", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        Plausi_Dat(Frm.tx_91_GDat_TT_bis.Text, 1)
        If int_Merk_Plausi = 1 Then
            MsgBox("Tag Geburtsdatum bis - falsche Zahl", MsgBoxStyle.OkOnly)
            Exit Sub
        ElseIf int_Merk_Plausi = 2 Then
            MsgBox("Tag Geburtsdatum bis - numerischer Wert fehlt", MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        Plausi_Dat(Frm.tx_91_GDat_MM_von.Text, 2)
        If int_Merk_Plausi = 1 Then
            MsgBox("Monat Geburtsdatum von - falsche Zahl", MsgBoxStyle.OkOnly)
            Exit Sub
        ElseIf int_Merk_Plausi = 2 Then
            MsgBox("Monat Geburtsdatum von - numerischer Wert fehlt", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        Plausi_Dat(Frm.tx_91_GDat_MM_bis.Text, 2)
        If int_Merk_Plausi = 1 Then
            MsgBox("Monat Geburtsdatum bis - falsche Zahl", MsgBoxStyle.OkOnly)
            Exit Sub
        ElseIf int_Merk_Plausi = 2 Then
            MsgBox("Monat Geburtsdatum bis - numerischer Wert fehlt", MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        Plausi_Dat(Frm.tx_91_GDat_JJ_von.Text, 3)
        If int_Merk_Plausi = 1 Then
            MsgBox("Jahr Geburtsdatum von - falsche Zahl", MsgBoxStyle.OkOnly)
            Exit Sub
        ElseIf int_Merk_Plausi = 2 Then
            MsgBox("Jahr Geburtsdatum von - numerischer Wert fehlt", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        Plausi_Dat(Frm.tx_91_GDat_JJ_bis.Text, 3)
        If int_Merk_Plausi = 1 Then
            MsgBox("Jahr Geburtsdatum bis - falsche Zahl", MsgBoxStyle.OkOnly)
            Exit Sub
        ElseIf int_Merk_Plausi = 2 Then
            MsgBox("Jahr Geburtsdatum bis - numerischer Wert fehlt", MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        ' The parts are joined as year, month, day so that plain string order matches date order;
        ' Pad_2 turns a day or month of '3' into '03' for this. Example: von 1.3.1850 gives
        ' '18500301' and bis 15.2.1850 gives '18500215', so von is greater and the pair is
        ' rejected.
        str_Dat_bis = Frm.tx_91_GDat_JJ_bis.Text &
            Pad_2(Frm.tx_91_GDat_MM_bis.Text) &
            Pad_2(Frm.tx_91_GDat_TT_bis.Text)

        str_Dat_von = Frm.tx_91_GDat_JJ_von.Text &
            Pad_2(Frm.tx_91_GDat_MM_von.Text) &
            Pad_2(Frm.tx_91_GDat_TT_von.Text)

        ' The order check runs only when some bis part is filled. An empty von string is smaller
        ' than any bis string, so a bis date alone passes.
        If str_Dat_bis > "" Then
            If str_Dat_von > str_Dat_bis Then
                MsgBox("Geburtsdatum-bis  ist kleiner als   Geburtsdatum-von", MsgBoxStyle.OkOnly)
                int_Merk_Plausi = 1
                Exit Sub
            End If
        End If

        'Sterbedatum
        Plausi_Dat(Frm.tx_91_SDat_TT_von.Text, 1)
        If int_Merk_Plausi = 1 Then
            MsgBox("Tag Sterbedatum von - falsche Zahl", MsgBoxStyle.OkOnly)
            Exit Sub
        ElseIf int_Merk_Plausi = 2 Then
            MsgBox("Tag Sterbedatum von - numerischer Wert fehlt", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        Plausi_Dat(Frm.tx_91_SDat_TT_bis.Text, 1)
        If int_Merk_Plausi = 1 Then
            MsgBox("Tag Sterbedatum bis - falsche Zahl", MsgBoxStyle.OkOnly)
            Exit Sub
        ElseIf int_Merk_Plausi = 2 Then
            MsgBox("Tag Sterbedatum bis - numerischer Wert fehlt", MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        Plausi_Dat(Frm.tx_91_SDat_MM_von.Text, 2)
        If int_Merk_Plausi = 1 Then
            MsgBox("Monat Sterbedatum von - falsche Zahl", MsgBoxStyle.OkOnly)
            Exit Sub
        ElseIf int_Merk_Plausi = 2 Then
            MsgBox("Monat Sterbedatum von - numerischer Wert fehlt", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        Plausi_Dat(Frm.tx_91_SDat_MM_bis.Text, 2)
        If int_Merk_Plausi = 1 Then
            MsgBox("Monat Sterbedatum bis - falsche Zahl", MsgBoxStyle.OkOnly)
            Exit Sub
        ElseIf int_Merk_Plausi = 2 Then
            MsgBox("Monat Sterbedatum bis - numerischer Wert fehlt", MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        Plausi_Dat(Frm.tx_91_SDat_JJ_von.Text, 3)
        If int_Merk_Plausi = 1 Then
            MsgBox("Jahr Sterbedatum von - falsche Zahl", MsgBoxStyle.OkOnly)
            Exit Sub
        ElseIf int_Merk_Plausi = 2 Then
            MsgBox("Jahr Sterbedatum von - numerischer Wert fehlt", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        Plausi_Dat(Frm.tx_91_SDat_JJ_bis.Text, 3)
        If int_Merk_Plausi = 1 Then
            MsgBox("Jahr Sterbedatum bis - falsche Zahl", MsgBoxStyle.OkOnly)
            Exit Sub
        ElseIf int_Merk_Plausi = 2 Then
            MsgBox("Jahr Sterbedatum bis - numerischer Wert fehlt", MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        ' The same year-month-day joining and order rule as for the birth date, applied to the
        ' death-date boxes.
        str_Dat_bis = Frm.tx_91_SDat_JJ_bis.Text &
            Pad_2(Frm.tx_91_SDat_MM_bis.Text) &
            Pad_2(Frm.tx_91_SDat_TT_bis.Text)

        str_Dat_von = Frm.tx_91_SDat_JJ_von.Text &
            Pad_2(Frm.tx_91_SDat_MM_von.Text) &
            Pad_2(Frm.tx_91_SDat_TT_von.Text)

        If str_Dat_bis > "" Then
            If str_Dat_von > str_Dat_bis Then
                MsgBox("Sterbedatum-bis  ist kleiner als   Sterbedatum-von", MsgBoxStyle.OkOnly)
                int_Merk_Plausi = 1
                Exit Sub
            End If
        End If

        ' Any non-empty von text is greater than an empty one, so an empty von field always passes
        ' this check. Letter case does not count, as in the database's own comparison.
        If Frm.tx_91_Name_bis.Text > "" Then
            If StrComp(Frm.tx_91_Name_bis.Text, Frm.tx_91_Name_von.Text, CompareMethod.Text) < 0 Then
                MsgBox("Name-bis  ist kleiner als   Name-von", MsgBoxStyle.OkOnly)
                int_Merk_Plausi = 1
                Exit Sub
            End If
        End If

        If Frm.tx_91_Vorname_bis.Text > "" Then
            If StrComp(Frm.tx_91_Vorname_bis.Text, Frm.tx_91_Vorname_von.Text, CompareMethod.Text) < 0 Then
                MsgBox("Vorname-bis  ist kleiner als   Vorname-von", MsgBoxStyle.OkOnly)
                int_Merk_Plausi = 1
                Exit Sub
            End If
        End If

        If Frm.tx_91_GOrt_bis.Text > "" Then
            If StrComp(Frm.tx_91_GOrt_bis.Text, Frm.tx_91_GOrt_von.Text, CompareMethod.Text) < 0 Then
                MsgBox("Geburtsort-bis  ist kleiner als   Geburtsort-von", MsgBoxStyle.OkOnly)
                int_Merk_Plausi = 1
                Exit Sub
            End If
        End If

        If Frm.tx_91_SOrt_bis.Text > "" Then
            If StrComp(Frm.tx_91_SOrt_bis.Text, Frm.tx_91_SOrt_von.Text, CompareMethod.Text) < 0 Then
                MsgBox("Sterbeort-bis  ist kleiner als   Sterbeort-von", MsgBoxStyle.OkOnly)
                int_Merk_Plausi = 1
                Exit Sub
            End If
        End If

        Frm = Nothing

    End Sub

    ''' <summary>
    ''' Checks one date part: prt 1 is a day (1 to 31), prt 2 a month (1 to 12) and prt 3 a year
    ''' (1000 to 2100). It sets int_Merk_Plausi to 0 for valid or empty text, 1 for a number out of
    ''' range and 2 for text that is not numeric, and returns the same value. Each part is checked
    ''' on its own, so a day of 31 passes alongside a month of 2.
    ''' </summary>
    Public Shared Function Plausi_Dat(ByVal prs As String, ByVal prt As Integer)
        ' The reset comes first so an empty box counts as valid, even straight after a box that
        ' failed in an earlier search.
        int_Merk_Plausi = 0
        If prs <> "" Then
            If IsNumeric(prs) Then
                ' IsNumeric has already passed, so Val reads the number from the text; for
                ' example, '07' gives 7, which lies inside the day range.
                Dim int As Integer = Val(prs)
                If prt = 1 Then
                    If int < 1 Or int > 31 Then
                        int_Merk_Plausi = 1
                        Return int_Merk_Plausi
                    End If
                End If
                If prt = 2 Then
                    If int < 1 Or int > 12 Then
                        int_Merk_Plausi = 1
                        Return int_Merk_Plausi
                    End If
                End If
                If prt = 3 Then
                    If int < 1000 Or int > 2100 Then
                        int_Merk_Plausi = 1
                        Return int_Merk_Plausi
                    End If
                End If
            Else
                int_Merk_Plausi = 2
                Return int_Merk_Plausi
            End If
        End If
        Return int_Merk_Plausi
    End Function

    ''' <summary>
    ''' Left-pads to two characters with '0': '3' becomes '03' and '12' stays as it is, and longer
    ''' text is not cut. Empty text stays empty, so an unfilled part adds nothing to a joined date
    ''' in Plausi_Search or to a range value in Wherestring.
    ''' </summary>
    Private Shared Function Pad_2(ByVal prs As String) As String
        If prs = "" Then Return prs
        Return prs.PadLeft(2, "0"c)
    End Function

    ''' <summary>
    ''' Doubles each single quote so the value stays inside its quoted SQL literal; for example, a'b
    ''' becomes a''b. Every user value that Wherestring places between quotes goes through this
    ''' function.
    ''' </summary>
    Private Shared Function Sql_Str(ByVal prs As String) As String
        Return Replace(prs, "'", "''")
    End Function

    ''' <summary>
    ''' Appends one bracketed condition to str_Where for each filled von box, in a fixed field
    ''' order. A von with a bis becomes a &gt;= and &lt;= range, and a von alone becomes an exact
    ''' match, or a prefix Like for the first name. A bis without its von adds nothing.
    ''' </summary>
    Public Shared Sub Wherestring()

        Dim int_Where As Integer = 0
        ' str_Where2 is cleared on every build; nothing in this routine writes to it afterwards.
        str_Where2 = ""

        Dim Frm As GalvaTor_Search = GalvaTor_Search

        ' A name is searched in three columns, t01_Name, t01_GebName and t01_NameZ, and a match in
        ' any of them is enough. In the range form, SQL binds 'and' tighter than 'or', so each
        ' column's >= and <= pair stays together inside the outer brackets.
        If Frm.tx_91_Name_von.Text <> "" Then
            If Frm.tx_91_Name_bis.Text <> "" Then
                str_Where &= "(t01_Name >= '" & Sql_Str(Frm.tx_91_Name_von.Text) & "' and " &
                                          "t01_Name <= '" & Sql_Str(Frm.tx_91_Name_bis.Text) & "'"
                str_Where &= " or t01_GebName >= '" & Sql_Str(Frm.tx_91_Name_von.Text) & "' and " &
                                          "t01_GebName <= '" & Sql_Str(Frm.tx_91_Name_bis.Text) & "'"
                str_Where &= " or t01_NameZ >= '" & Sql_Str(Frm.tx_91_Name_von.Text) & "' and " &
                                          "t01_NameZ <= '" & Sql_Str(Frm.tx_91_Name_bis.Text) & "')"
                int_Where += 1
            Else
                str_Where &= "(t01_Name = '" & Sql_Str(Frm.tx_91_Name_von.Text) & "'"
                str_Where &= " or t01_GebName = '" & Sql_Str(Frm.tx_91_Name_von.Text) & "'"
                str_Where &= " or t01_NameZ = '" & Sql_Str(Frm.tx_91_Name_von.Text) & "')"
                int_Where += 1
            End If
        End If


        If Frm.tx_91_Vorname_von.Text <> "" Then
            ' int_Where is raised only after a condition has been added, so the first condition
            ' gets no leading ' and ' and the clause reads ' where (...)'.
            If int_Where > 0 Then str_Where &= " and "
            If Frm.tx_91_Vorname_bis.Text <> "" Then
                str_Where &= "(t01_Vorname >= '" & Sql_Str(Frm.tx_91_Vorname_von.Text) & "' and " &
                                          "t01_Vorname <= '" & Sql_Str(Frm.tx_91_Vorname_bis.Text) & "')"
                int_Where += 1
            Else
                ' Without a bis, the first name is treated as a prefix: a von of 'Jo' gives
                ' t01_Vorname Like 'Jo%', which matches every first name that starts with Jo.
                str_Where &= "(t01_Vorname Like '" & Sql_Str(Frm.tx_91_Vorname_von.Text) & "%')"
                int_Where += 1
            End If
        End If

        If Frm.tx_91_GDat_TT_von.Text <> "" Then
            If int_Where > 0 Then str_Where &= " and "
            If Frm.tx_91_GDat_TT_bis.Text <> "" Then
                ' Both range ends are padded because the values are compared as quoted text, and
                ' unpadded, '3' would sort after '12'. Example: von 3 and bis 12 give t01_GDat_TT
                ' >= '03' and t01_GDat_TT <= '12'.
                str_Where &= "(t01_GDat_TT >= '" & Sql_Str(Pad_2(Frm.tx_91_GDat_TT_von.Text)) & "' and " &
                                          "t01_GDat_TT <= '" & Sql_Str(Pad_2(Frm.tx_91_GDat_TT_bis.Text)) & "')"
                int_Where += 1
            Else
                str_Where &= "(t01_GDat_TT = '" & Sql_Str(Frm.tx_91_GDat_TT_von.Text) & "')"
                int_Where += 1
            End If
        End If

        If Frm.tx_91_GDat_MM_von.Text <> "" Then
            If int_Where > 0 Then str_Where &= " and "
            If Frm.tx_91_GDat_MM_bis.Text <> "" Then
                str_Where &= "(t01_GDat_MM >= '" & Sql_Str(Pad_2(Frm.tx_91_GDat_MM_von.Text)) & "' and " &
                                          "t01_GDat_MM <= '" & Sql_Str(Pad_2(Frm.tx_91_GDat_MM_bis.Text)) & "')"
                int_Where += 1
            Else
                str_Where &= "(t01_GDat_MM = '" & Sql_Str(Frm.tx_91_GDat_MM_von.Text) & "')"
                int_Where += 1
            End If
        End If

        If Frm.tx_91_GDat_JJ_von.Text <> "" Then
            If int_Where > 0 Then str_Where &= " and "
            If Frm.tx_91_GDat_JJ_bis.Text <> "" Then
                ' Years go in without padding; Plausi_Dat has already held their value between
                ' 1000 and 2100.
                str_Where &= "(t01_GDat_JJ >= '" & Sql_Str(Frm.tx_91_GDat_JJ_von.Text) & "' and " &
                                          "t01_GDat_JJ <= '" & Sql_Str(Frm.tx_91_GDat_JJ_bis.Text) & "')"
                int_Where += 1
            Else
                str_Where &= "(t01_GDat_JJ = '" & Sql_Str(Frm.tx_91_GDat_JJ_von.Text) & "')"
                int_Where += 1
            End If
        End If

        If Frm.tx_91_GOrt_von.Text <> "" Then
            If int_Where > 0 Then str_Where &= " and "
            If Frm.tx_91_GOrt_bis.Text <> "" Then
                str_Where &= "(t01_GOrt >= '" & Sql_Str(Frm.tx_91_GOrt_von.Text) & "' and " &
                                          "t01_GOrt <= '" & Sql_Str(Frm.tx_91_GOrt_bis.Text) & "')"
                int_Where += 1
            Else
                str_Where &= "(t01_GOrt = '" & Sql_Str(Frm.tx_91_GOrt_von.Text) & "')"
                int_Where += 1
            End If
        End If

        If Frm.tx_91_SDat_TT_von.Text <> "" Then
            If int_Where > 0 Then str_Where &= " and "
            If Frm.tx_91_SDat_TT_bis.Text <> "" Then
                str_Where &= "(t01_SDat_TT >= '" & Sql_Str(Pad_2(Frm.tx_91_SDat_TT_von.Text)) & "' and " &
                                          "t01_SDat_TT <= '" & Sql_Str(Pad_2(Frm.tx_91_SDat_TT_bis.Text)) & "')"
                int_Where += 1
            Else
                str_Where &= "(t01_SDat_TT = '" & Sql_Str(Frm.tx_91_SDat_TT_von.Text) & "')"
                int_Where += 1
            End If
        End If


        If Frm.tx_91_SDat_MM_von.Text <> "" Then
            If int_Where > 0 Then str_Where &= " and "
            If Frm.tx_91_SDat_MM_bis.Text <> "" Then
                str_Where &= "(t01_SDat_MM >= '" & Sql_Str(Pad_2(Frm.tx_91_SDat_MM_von.Text)) & "' and " &
                                          "t01_SDat_MM <= '" & Sql_Str(Pad_2(Frm.tx_91_SDat_MM_bis.Text)) & "')"
                int_Where += 1
            Else
                str_Where &= "(t01_SDat_MM = '" & Sql_Str(Frm.tx_91_SDat_MM_von.Text) & "')"
                int_Where += 1
            End If
        End If

        If Frm.tx_91_SDat_JJ_von.Text <> "" Then
            If int_Where > 0 Then str_Where &= " and "
            If Frm.tx_91_SDat_JJ_bis.Text <> "" Then
                str_Where &= "(t01_SDat_JJ >= '" & Sql_Str(Frm.tx_91_SDat_JJ_von.Text) & "' and " &
                                          "t01_SDat_JJ <= '" & Sql_Str(Frm.tx_91_SDat_JJ_bis.Text) & "')"
                int_Where += 1
            Else
                str_Where &= "(t01_SDat_JJ = '" & Sql_Str(Frm.tx_91_SDat_JJ_von.Text) & "')"
                int_Where += 1
            End If
        End If

        If Frm.tx_91_SOrt_von.Text <> "" Then
            If int_Where > 0 Then str_Where &= " and "
            If Frm.tx_91_SOrt_bis.Text <> "" Then
                str_Where &= "(t01_SOrt >= '" & Sql_Str(Frm.tx_91_SOrt_von.Text) & "' and " &
                                          "t01_SOrt <= '" & Sql_Str(Frm.tx_91_SOrt_bis.Text) & "')"
                int_Where += 1
            Else
                str_Where &= "(t01_SOrt = '" & Sql_Str(Frm.tx_91_SOrt_von.Text) & "')"
                int_Where += 1
            End If
        End If

        ' Sex has no bis box, so a filled value always becomes an exact match.
        If Frm.tx_91_Geschlecht.Text <> "" Then
            If int_Where > 0 Then str_Where &= " and "
            str_Where &= "(t01_Geschl = '" & Sql_Str(Frm.tx_91_Geschlecht.Text) & "')"
            int_Where += 1
        End If
        ' No condition (only bis values): no filter, all persons.
        If int_Where = 0 Then str_Where = ""

        Frm = Nothing

    End Sub

End Class
