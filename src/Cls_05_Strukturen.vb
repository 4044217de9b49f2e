''' <summary>
''' Fills shared fields on Cls_00_Def with fixed text. Nothing here reads a database or returns a
''' value. DB_Struktur builds one parenthesized, comma-separated list of names into each str_DBS_*
''' field, one list per prefix from a01 through t99. It also sets int_AnzDB and writes the t01 names
''' into chosen slots of str_t91_Head. Tab_FeldBez blanks str_Tab_Text and the str_Feld_Text grid,
''' then writes tab captions and per-row field captions. The two methods write separate fields, so
''' they can run in either order, and calling either one again rewrites the same values into the
''' fields it assigns.
''' </summary>
Public Class Cls_05_Strukturen
    '=====================================================================================================================
    Public Shared Sub DB_Struktur()
        '=====================================================================================================================
        'a01 Benutzerdaten
        Cls_00_Def.str_DBS_a01 = "("
        ' Each list starts from a fresh assignment of the opening parenthesis on the line above,
        ' so calling DB_Struktur a second time replaces the text instead of growing it. Every
        ' middle entry ends in a comma and a space. Only the final entry carries the closing
        ' parenthesis, so the seven appends here produce "(a01_ID, a01_Typ, a01_User, a01_Sprache,
        ' a01_Drucker, a01_Schrift, a01_aktID)".
        Cls_00_Def.str_DBS_a01 = Cls_00_Def.str_DBS_a01 & "a01_ID, "
        Cls_00_Def.str_DBS_a01 = Cls_00_Def.str_DBS_a01 & "a01_Typ, "
        Cls_00_Def.str_DBS_a01 = Cls_00_Def.str_DBS_a01 & "a01_User, "
        Cls_00_Def.str_DBS_a01 = Cls_00_Def.str_DBS_a01 & "a01_Sprache, "
        Cls_00_Def.str_DBS_a01 = Cls_00_Def.str_DBS_a01 & "a01_Drucker, "
        Cls_00_Def.str_DBS_a01 = Cls_00_Def.str_DBS_a01 & "a01_Schrift, "
        ' To add a column after this one, turn this entry into a "name, " entry and put the
        ' parenthesis on the new last line. Otherwise the string ends with a dangling comma or
        ' holds two closing parentheses.
        Cls_00_Def.str_DBS_a01 = Cls_00_Def.str_DBS_a01 & "a01_aktID)"


        '--------------------------------------------------------------------------------------------------------------------
        'a02 Ehen (max Anzahl je Typ)
        Cls_00_Def.str_DBS_a02 = " ("
        ' This list opens with a space before the parenthesis and ends with a space after it,
        ' unlike the a01 list. Code that compares or concatenates these strings sees that
        ' one-character difference at each end.
        Cls_00_Def.str_DBS_a02 = Cls_00_Def.str_DBS_a02 & "a02_ID, "
        ' The ten entries after the ID form five _Min/_Max pairs, Min always first, for eleven
        ' names in all.
        Cls_00_Def.str_DBS_a02 = Cls_00_Def.str_DBS_a02 & "a02_Vater_Min, "
        Cls_00_Def.str_DBS_a02 = Cls_00_Def.str_DBS_a02 & "a02_Vater_Max, "
        Cls_00_Def.str_DBS_a02 = Cls_00_Def.str_DBS_a02 & "a02_Mutter_Min, "
        Cls_00_Def.str_DBS_a02 = Cls_00_Def.str_DBS_a02 & "a02_Mutter_Max, "
        Cls_00_Def.str_DBS_a02 = Cls_00_Def.str_DBS_a02 & "a02_Ehe_Min, "
        Cls_00_Def.str_DBS_a02 = Cls_00_Def.str_DBS_a02 & "a02_Ehe_Max, "
        Cls_00_Def.str_DBS_a02 = Cls_00_Def.str_DBS_a02 & "a02_Pate_Min, "
        Cls_00_Def.str_DBS_a02 = Cls_00_Def.str_DBS_a02 & "a02_Pate_Max, "
        Cls_00_Def.str_DBS_a02 = Cls_00_Def.str_DBS_a02 & "a02_Zeuge_Min, "
        Cls_00_Def.str_DBS_a02 = Cls_00_Def.str_DBS_a02 & "a02_Zeuge_Max) "

        '--------------------------------------------------------------------------------------------------------------------
        'a03 Kürzel
        Cls_00_Def.str_DBS_a03 = "("
        ' Five names. The order of the appends is the order of the names in the finished string,
        ' so a03_lfd stays third unless its line moves.
        Cls_00_Def.str_DBS_a03 = Cls_00_Def.str_DBS_a03 & "a03_ID, "
        Cls_00_Def.str_DBS_a03 = Cls_00_Def.str_DBS_a03 & "a03_Typ, "
        Cls_00_Def.str_DBS_a03 = Cls_00_Def.str_DBS_a03 & "a03_lfd, "
        Cls_00_Def.str_DBS_a03 = Cls_00_Def.str_DBS_a03 & "a03_Kurz, "
        Cls_00_Def.str_DBS_a03 = Cls_00_Def.str_DBS_a03 & "a03_Lang)"

        '--------------------------------------------------------------------------------------------------------------------
        'a04 Distrikte
        Cls_00_Def.str_DBS_a04 = "("
        ' Fourteen names: ID, Typ and lfd, then three Ort entries numbered 1 to 3 and eight Anz
        ' entries numbered 0 to 7.
        Cls_00_Def.str_DBS_a04 = Cls_00_Def.str_DBS_a04 & "a04_ID, "
        Cls_00_Def.str_DBS_a04 = Cls_00_Def.str_DBS_a04 & "a04_Typ, "
        Cls_00_Def.str_DBS_a04 = Cls_00_Def.str_DBS_a04 & "a04_lfd, "
        Cls_00_Def.str_DBS_a04 = Cls_00_Def.str_DBS_a04 & "a04_Ort1, "
        Cls_00_Def.str_DBS_a04 = Cls_00_Def.str_DBS_a04 & "a04_Ort2, "
        Cls_00_Def.str_DBS_a04 = Cls_00_Def.str_DBS_a04 & "a04_Ort3, "
        ' The Anz numbering starts at 0, so a04_Anz7 is the eighth counter, not the seventh.
        Cls_00_Def.str_DBS_a04 = Cls_00_Def.str_DBS_a04 & "a04_Anz0, "
        Cls_00_Def.str_DBS_a04 = Cls_00_Def.str_DBS_a04 & "a04_Anz1, "
        Cls_00_Def.str_DBS_a04 = Cls_00_Def.str_DBS_a04 & "a04_Anz2, "
        Cls_00_Def.str_DBS_a04 = Cls_00_Def.str_DBS_a04 & "a04_Anz3, "
        Cls_00_Def.str_DBS_a04 = Cls_00_Def.str_DBS_a04 & "a04_Anz4, "
        Cls_00_Def.str_DBS_a04 = Cls_00_Def.str_DBS_a04 & "a04_Anz5, "
        Cls_00_Def.str_DBS_a04 = Cls_00_Def.str_DBS_a04 & "a04_Anz6, "
        Cls_00_Def.str_DBS_a04 = Cls_00_Def.str_DBS_a04 & "a04_Anz7)"


        '--------------------------------------------------------------------------------------------------------------------
        'a05 Feldbezeichnungen
        Cls_00_Def.str_DBS_a05 = "("
        ' Five names. a05_Sprache, a05_Maske and a05_FeldNr come before a05_Feldbez in that order.
        Cls_00_Def.str_DBS_a05 = Cls_00_Def.str_DBS_a05 & "a05_ID, "
        Cls_00_Def.str_DBS_a05 = Cls_00_Def.str_DBS_a05 & "a05_Sprache, "
        Cls_00_Def.str_DBS_a05 = Cls_00_Def.str_DBS_a05 & "a05_Maske, "
        Cls_00_Def.str_DBS_a05 = Cls_00_Def.str_DBS_a05 & "a05_FeldNr, "
        Cls_00_Def.str_DBS_a05 = Cls_00_Def.str_DBS_a05 & "a05_Feldbez)"

        '--------------------------------------------------------------------------------------------------------------------
        'a06 Berufstexte
        Cls_00_Def.str_DBS_a06 = "("
        ' Three names. a06_Anzahl is the last entry and so carries the closing parenthesis.
        Cls_00_Def.str_DBS_a06 = Cls_00_Def.str_DBS_a06 & "a06_ID, "
        Cls_00_Def.str_DBS_a06 = Cls_00_Def.str_DBS_a06 & "a06_Beruf, "
        Cls_00_Def.str_DBS_a06 = Cls_00_Def.str_DBS_a06 & "a06_Anzahl)"


        '--------------------------------------------------------------------------------------------------------------------
        'a07 Ehrentexte
        Cls_00_Def.str_DBS_a07 = "("
        ' Six names: ID, text and four Anz counters numbered 0 to 3. A trailing space follows the
        ' closing parenthesis.
        Cls_00_Def.str_DBS_a07 = Cls_00_Def.str_DBS_a07 & "a07_ID, "
        Cls_00_Def.str_DBS_a07 = Cls_00_Def.str_DBS_a07 & "a07_Text, "
        Cls_00_Def.str_DBS_a07 = Cls_00_Def.str_DBS_a07 & "a07_Anz0, "
        Cls_00_Def.str_DBS_a07 = Cls_00_Def.str_DBS_a07 & "a07_Anz1, "
        Cls_00_Def.str_DBS_a07 = Cls_00_Def.str_DBS_a07 & "a07_Anz2, "
        Cls_00_Def.str_DBS_a07 = Cls_00_Def.str_DBS_a07 & "a07_Anz3) "

        '--------------------------------------------------------------------------------------------------------------------
        'a08 Todesursachen
        Cls_00_Def.str_DBS_a08 = "("
        ' The a08 and a09 lists share one three-part shape of ID, text and a count. They differ
        ' only in prefix and in the trailing space after the a09 list.
        Cls_00_Def.str_DBS_a08 = Cls_00_Def.str_DBS_a08 & "a08_ID, "
        Cls_00_Def.str_DBS_a08 = Cls_00_Def.str_DBS_a08 & "a08_Text, "
        Cls_00_Def.str_DBS_a08 = Cls_00_Def.str_DBS_a08 & "a08_Anzahl)"

        '--------------------------------------------------------------------------------------------------------------------
        'a09 Anreden
        Cls_00_Def.str_DBS_a09 = "("
        Cls_00_Def.str_DBS_a09 = Cls_00_Def.str_DBS_a09 & "a09_ID, "
        Cls_00_Def.str_DBS_a09 = Cls_00_Def.str_DBS_a09 & "a09_Text, "
        Cls_00_Def.str_DBS_a09 = Cls_00_Def.str_DBS_a09 & "a09_Anzahl) "


        '--------------------------------------------------------------------------------------------------------------------
        'Personendaten: t01 Personen
        Cls_00_Def.str_DBS_t01 = " ("
        ' The t01 list holds 31 names. A name's position in this string matches its slot in
        ' str_t91_Head below only up to t01_GOrt; after that the slots have gaps and run ahead of
        ' the list positions.
        Cls_00_Def.str_DBS_t01 = Cls_00_Def.str_DBS_t01 & "t01_ID, "
        Cls_00_Def.str_DBS_t01 = Cls_00_Def.str_DBS_t01 & "t01_Name, "
        Cls_00_Def.str_DBS_t01 = Cls_00_Def.str_DBS_t01 & "t01_GebName, "
        Cls_00_Def.str_DBS_t01 = Cls_00_Def.str_DBS_t01 & "t01_NameZ, "
        Cls_00_Def.str_DBS_t01 = Cls_00_Def.str_DBS_t01 & "t01_Vorname, "
        Cls_00_Def.str_DBS_t01 = Cls_00_Def.str_DBS_t01 & "t01_Rufname, "
        Cls_00_Def.str_DBS_t01 = Cls_00_Def.str_DBS_t01 & "t01_SpitzN, "
        Cls_00_Def.str_DBS_t01 = Cls_00_Def.str_DBS_t01 & "t01_Titel, "
        Cls_00_Def.str_DBS_t01 = Cls_00_Def.str_DBS_t01 & "t01_Geschl, "
        Cls_00_Def.str_DBS_t01 = Cls_00_Def.str_DBS_t01 & "t01_Vater, "
        Cls_00_Def.str_DBS_t01 = Cls_00_Def.str_DBS_t01 & "t01_Mutter, "
        ' The birth date group has six names: three part columns, the combined column, _Sort and
        ' _Art. The place column follows it. The second group, starting at t01_SDat_TT, has the
        ' same shape. Only t01 has _Sort columns; the date groups in t02, t03 and t041 have five
        ' names each.
        Cls_00_Def.str_DBS_t01 = Cls_00_Def.str_DBS_t01 & "t01_GDat_TT, "
        Cls_00_Def.str_DBS_t01 = Cls_00_Def.str_DBS_t01 & "t01_GDat_MM, "
        Cls_00_Def.str_DBS_t01 = Cls_00_Def.str_DBS_t01 & "t01_GDat_JJ, "
        Cls_00_Def.str_DBS_t01 = Cls_00_Def.str_DBS_t01 & "t01_GDat, "
        Cls_00_Def.str_DBS_t01 = Cls_00_Def.str_DBS_t01 & "t01_GDat_Sort, "
        Cls_00_Def.str_DBS_t01 = Cls_00_Def.str_DBS_t01 & "t01_GDat_Art, "
        Cls_00_Def.str_DBS_t01 = Cls_00_Def.str_DBS_t01 & "t01_GOrt, "
        Cls_00_Def.str_DBS_t01 = Cls_00_Def.str_DBS_t01 & "t01_SDat_TT, "
        Cls_00_Def.str_DBS_t01 = Cls_00_Def.str_DBS_t01 & "t01_SDat_MM, "
        Cls_00_Def.str_DBS_t01 = Cls_00_Def.str_DBS_t01 & "t01_SDat_JJ, "
        Cls_00_Def.str_DBS_t01 = Cls_00_Def.str_DBS_t01 & "t01_SDat, "
        Cls_00_Def.str_DBS_t01 = Cls_00_Def.str_DBS_t01 & "t01_SDat_Sort, "
        Cls_00_Def.str_DBS_t01 = Cls_00_Def.str_DBS_t01 & "t01_SDat_Art, "
        Cls_00_Def.str_DBS_t01 = Cls_00_Def.str_DBS_t01 & "t01_SOrt, "
        ' The four t01_Search_ names come after both date groups, at positions 25 to 28 counting
        ' from 0.
        Cls_00_Def.str_DBS_t01 = Cls_00_Def.str_DBS_t01 & "t01_Search_Name, "
        Cls_00_Def.str_DBS_t01 = Cls_00_Def.str_DBS_t01 & "t01_Search_GebName, "
        Cls_00_Def.str_DBS_t01 = Cls_00_Def.str_DBS_t01 & "t01_Search_SpitzN, "
        Cls_00_Def.str_DBS_t01 = Cls_00_Def.str_DBS_t01 & "t01_Search_NameZ, "
        ' t01_NeuDat and t01_AendDat close the list at positions 29 and 30 counting from 0.
        Cls_00_Def.str_DBS_t01 = Cls_00_Def.str_DBS_t01 & "t01_NeuDat, "
        Cls_00_Def.str_DBS_t01 = Cls_00_Def.str_DBS_t01 & "t01_AendDat) "


        '---------------------------
        Cls_00_Def.int_AnzDB = 34

        ' The 34 stored in int_AnzDB just above equals the highest index written into str_t91_Head
        ' here, not the 31 names in the t01 list. Slots 0 to 17 match list positions 0 to 17. This
        ' method never writes slots 18, 19, 27 or 28, so the later names are shifted: t01_SDat_TT
        ' is at list position 18 but goes to slot 20, and t01_AendDat is at position 30 but goes
        ' to slot 34. The array must accept index 34, or these assignments throw.
        Cls_00_Def.str_t91_Head(0) = "t01_ID"
        Cls_00_Def.str_t91_Head(1) = "t01_Name"
        Cls_00_Def.str_t91_Head(2) = "t01_GebName"
        Cls_00_Def.str_t91_Head(3) = "t01_NameZ"
        Cls_00_Def.str_t91_Head(4) = "t01_Vorname"

        ' Slots 5 and 6 still follow the list order exactly, since no index is skipped before slot
        ' 18.
        Cls_00_Def.str_t91_Head(5) = "t01_Rufname"
        Cls_00_Def.str_t91_Head(6) = "t01_SpitzN"

        Cls_00_Def.str_t91_Head(7) = "t01_Titel"
        Cls_00_Def.str_t91_Head(8) = "t01_Geschl"
        Cls_00_Def.str_t91_Head(9) = "t01_Vater"
        Cls_00_Def.str_t91_Head(10) = "t01_Mutter"
        ' Slots 11 to 17 hold the six-name birth date group followed by t01_GOrt, in the same
        ' order as the t01 list.
        Cls_00_Def.str_t91_Head(11) = "t01_GDat_TT"

        Cls_00_Def.str_t91_Head(12) = "t01_GDat_MM"

        Cls_00_Def.str_t91_Head(13) = "t01_GDat_JJ"
        Cls_00_Def.str_t91_Head(14) = "t01_GDat"
        Cls_00_Def.str_t91_Head(15) = "t01_GDat_Sort"
        Cls_00_Def.str_t91_Head(16) = "t01_GDat_Art"
        Cls_00_Def.str_t91_Head(17) = "t01_GOrt"
        ' The index jumps from 17 to 20 here. Slots 18 and 19 keep whatever they held before
        ' DB_Struktur ran, because nothing in this method assigns them. Any lookup by index finds
        ' the second date group in slots 20 to 26.
        Cls_00_Def.str_t91_Head(20) = "t01_SDat_TT"
        Cls_00_Def.str_t91_Head(21) = "t01_SDat_MM"

        Cls_00_Def.str_t91_Head(22) = "t01_SDat_JJ"

        Cls_00_Def.str_t91_Head(23) = "t01_SDat"
        Cls_00_Def.str_t91_Head(24) = "t01_SDat_Sort"
        Cls_00_Def.str_t91_Head(25) = "t01_SDat_Art"
        Cls_00_Def.str_t91_Head(26) = "t01_SOrt"

        ' A second jump, from 26 to 29, leaves slots 27 and 28 unwritten, and the four search
        ' names take slots 29 to 32.
        Cls_00_Def.str_t91_Head(29) = "t01_Search_Name"
        Cls_00_Def.str_t91_Head(30) = "t01_Search_GebName"
        Cls_00_Def.str_t91_Head(31) = "t01_Search_SpitzN"
        Cls_00_Def.str_t91_Head(32) = "t01_Search_NameZ"
        ' Slots 33 and 34 end the filled range, and 34 is the value held in int_AnzDB.
        Cls_00_Def.str_t91_Head(33) = "t01_NeuDat"
        Cls_00_Def.str_t91_Head(34) = "t01_AendDat"


        '=====================================================================================================================
        't02 Taufe
        Cls_00_Def.str_DBS_t02 = " ("
        ' Nineteen names: ID and t02_Konf, then two parallel blocks and a closing t02_Bemerk. Each
        ' block is a five-name date group followed by three more columns with the same letter
        ' prefix.
        Cls_00_Def.str_DBS_t02 = Cls_00_Def.str_DBS_t02 & "t02_ID, "
        Cls_00_Def.str_DBS_t02 = Cls_00_Def.str_DBS_t02 & "t02_Konf, "
        Cls_00_Def.str_DBS_t02 = Cls_00_Def.str_DBS_t02 & "t02_TDat_TT, "
        Cls_00_Def.str_DBS_t02 = Cls_00_Def.str_DBS_t02 & "t02_TDat_MM, "
        Cls_00_Def.str_DBS_t02 = Cls_00_Def.str_DBS_t02 & "t02_TDat_JJ, "
        Cls_00_Def.str_DBS_t02 = Cls_00_Def.str_DBS_t02 & "t02_TDat, "
        Cls_00_Def.str_DBS_t02 = Cls_00_Def.str_DBS_t02 & "t02_TDat_Art, "
        Cls_00_Def.str_DBS_t02 = Cls_00_Def.str_DBS_t02 & "t02_TOrt, "
        Cls_00_Def.str_DBS_t02 = Cls_00_Def.str_DBS_t02 & "t02_TKirche, "
        Cls_00_Def.str_DBS_t02 = Cls_00_Def.str_DBS_t02 & "t02_TPriester, "
        ' The F block repeats the T block's shape name for name. t02_TDat_TT is the third entry
        ' and t02_FDat_TT the eleventh, eight positions apart, which is the length of one block.
        Cls_00_Def.str_DBS_t02 = Cls_00_Def.str_DBS_t02 & "t02_FDat_TT, "
        Cls_00_Def.str_DBS_t02 = Cls_00_Def.str_DBS_t02 & "t02_FDat_MM, "
        Cls_00_Def.str_DBS_t02 = Cls_00_Def.str_DBS_t02 & "t02_FDat_JJ, "
        Cls_00_Def.str_DBS_t02 = Cls_00_Def.str_DBS_t02 & "t02_FDat, "
        Cls_00_Def.str_DBS_t02 = Cls_00_Def.str_DBS_t02 & "t02_FDat_Art, "
        Cls_00_Def.str_DBS_t02 = Cls_00_Def.str_DBS_t02 & "t02_FOrt, "
        Cls_00_Def.str_DBS_t02 = Cls_00_Def.str_DBS_t02 & "t02_FKirche, "
        Cls_00_Def.str_DBS_t02 = Cls_00_Def.str_DBS_t02 & "t02_FPriester, "
        Cls_00_Def.str_DBS_t02 = Cls_00_Def.str_DBS_t02 & "t02_Bemerk) "
        '=====================================================================================================================
        't03 Beerdigung
        Cls_00_Def.str_DBS_t03 = " ("
        ' Thirteen names: a five-name date group, then seven more columns ending with t03_Bemerk.
        Cls_00_Def.str_DBS_t03 = Cls_00_Def.str_DBS_t03 & "t03_ID, "
        Cls_00_Def.str_DBS_t03 = Cls_00_Def.str_DBS_t03 & "t03_BDat_TT, "
        Cls_00_Def.str_DBS_t03 = Cls_00_Def.str_DBS_t03 & "t03_BDat_MM, "
        Cls_00_Def.str_DBS_t03 = Cls_00_Def.str_DBS_t03 & "t03_BDat_JJ, "
        Cls_00_Def.str_DBS_t03 = Cls_00_Def.str_DBS_t03 & "t03_BDat, "
        Cls_00_Def.str_DBS_t03 = Cls_00_Def.str_DBS_t03 & "t03_BDat_Art, "
        Cls_00_Def.str_DBS_t03 = Cls_00_Def.str_DBS_t03 & "t03_BOrt, "
        Cls_00_Def.str_DBS_t03 = Cls_00_Def.str_DBS_t03 & "t03_BArt, "
        Cls_00_Def.str_DBS_t03 = Cls_00_Def.str_DBS_t03 & "t03_BPriester, "
        Cls_00_Def.str_DBS_t03 = Cls_00_Def.str_DBS_t03 & "t03_Friedhof, "
        Cls_00_Def.str_DBS_t03 = Cls_00_Def.str_DBS_t03 & "t03_Grablage, "
        Cls_00_Def.str_DBS_t03 = Cls_00_Def.str_DBS_t03 & "t03_Tod_Ursache, "
        Cls_00_Def.str_DBS_t03 = Cls_00_Def.str_DBS_t03 & "t03_Bemerk) "
        '=====================================================================================================================
        't04 Ehen
        Cls_00_Def.str_DBS_t04 = " ("
        ' Four names only. t04_Partner1 and t04_Partner2 come before t04_FK_ID, which carries the
        ' closing parenthesis.
        Cls_00_Def.str_DBS_t04 = Cls_00_Def.str_DBS_t04 & "t04_ID, "
        Cls_00_Def.str_DBS_t04 = Cls_00_Def.str_DBS_t04 & "t04_Partner1, "
        Cls_00_Def.str_DBS_t04 = Cls_00_Def.str_DBS_t04 & "t04_Partner2, "
        Cls_00_Def.str_DBS_t04 = Cls_00_Def.str_DBS_t04 & "t04_FK_ID) "

        '=====================================================================================================================
        't041 Ehe Daten
        Cls_00_Def.str_DBS_t041 = " ("
        ' Twenty-two names built from three numbered five-name date groups. t041_Ort1 and
        ' t041_Beamter follow the first group, and t041_Ort2, t041_Kirche and t041_Priester follow
        ' the second. The third group is followed directly by t041_Bemerkung.
        Cls_00_Def.str_DBS_t041 = Cls_00_Def.str_DBS_t041 & "t041_ID, "
        Cls_00_Def.str_DBS_t041 = Cls_00_Def.str_DBS_t041 & "t041_Dat1_TT, "
        Cls_00_Def.str_DBS_t041 = Cls_00_Def.str_DBS_t041 & "t041_Dat1_MM, "
        Cls_00_Def.str_DBS_t041 = Cls_00_Def.str_DBS_t041 & "t041_Dat1_JJ, "
        Cls_00_Def.str_DBS_t041 = Cls_00_Def.str_DBS_t041 & "t041_Dat1, "
        Cls_00_Def.str_DBS_t041 = Cls_00_Def.str_DBS_t041 & "t041_Dat1_Art, "
        Cls_00_Def.str_DBS_t041 = Cls_00_Def.str_DBS_t041 & "t041_Ort1, "
        Cls_00_Def.str_DBS_t041 = Cls_00_Def.str_DBS_t041 & "t041_Beamter, "
        Cls_00_Def.str_DBS_t041 = Cls_00_Def.str_DBS_t041 & "t041_Dat2_TT, "
        Cls_00_Def.str_DBS_t041 = Cls_00_Def.str_DBS_t041 & "t041_Dat2_MM, "
        Cls_00_Def.str_DBS_t041 = Cls_00_Def.str_DBS_t041 & "t041_Dat2_JJ, "
        Cls_00_Def.str_DBS_t041 = Cls_00_Def.str_DBS_t041 & "t041_Dat2, "
        Cls_00_Def.str_DBS_t041 = Cls_00_Def.str_DBS_t041 & "t041_Dat2_Art, "
        Cls_00_Def.str_DBS_t041 = Cls_00_Def.str_DBS_t041 & "t041_Ort2, "
        Cls_00_Def.str_DBS_t041 = Cls_00_Def.str_DBS_t041 & "t041_Kirche, "
        Cls_00_Def.str_DBS_t041 = Cls_00_Def.str_DBS_t041 & "t041_Priester, "
        ' The third date group has no place column of its own, unlike groups 1 and 2.
        Cls_00_Def.str_DBS_t041 = Cls_00_Def.str_DBS_t041 & "t041_Dat3_TT, "
        Cls_00_Def.str_DBS_t041 = Cls_00_Def.str_DBS_t041 & "t041_Dat3_MM, "
        Cls_00_Def.str_DBS_t041 = Cls_00_Def.str_DBS_t041 & "t041_Dat3_JJ, "
        Cls_00_Def.str_DBS_t041 = Cls_00_Def.str_DBS_t041 & "t041_Dat3, "
        Cls_00_Def.str_DBS_t041 = Cls_00_Def.str_DBS_t041 & "t041_Dat3_Art, "
        Cls_00_Def.str_DBS_t041 = Cls_00_Def.str_DBS_t041 & "t041_Bemerkung) "
        '=====================================================================================================================
        't05 Paten
        Cls_00_Def.str_DBS_t05 = " ("
        ' Four names. t05_FK_t01 and t05_FK_Rolle sit on either side of t05_Typ, and t05_FK_Rolle
        ' closes the list.
        Cls_00_Def.str_DBS_t05 = Cls_00_Def.str_DBS_t05 & "t05_ID, "
        Cls_00_Def.str_DBS_t05 = Cls_00_Def.str_DBS_t05 & "t05_FK_t01, "
        Cls_00_Def.str_DBS_t05 = Cls_00_Def.str_DBS_t05 & "t05_Typ, "
        Cls_00_Def.str_DBS_t05 = Cls_00_Def.str_DBS_t05 & "t05_FK_Rolle) "
        '=====================================================================================================================
        't06 Adressen
        Cls_00_Def.str_DBS_t06 = " ("
        ' Fifteen names, with t06_Lfd right after t06_FK_t01. t06_Dat_von and t06_Dat_bis are
        ' single names here, not the multi-name date groups used in t01 to t041.
        Cls_00_Def.str_DBS_t06 = Cls_00_Def.str_DBS_t06 & "t06_ID, "
        Cls_00_Def.str_DBS_t06 = Cls_00_Def.str_DBS_t06 & "t06_FK_t01, "
        Cls_00_Def.str_DBS_t06 = Cls_00_Def.str_DBS_t06 & "t06_Lfd, "
        Cls_00_Def.str_DBS_t06 = Cls_00_Def.str_DBS_t06 & "t06_Land, "
        Cls_00_Def.str_DBS_t06 = Cls_00_Def.str_DBS_t06 & "t06_ZIP, "
        Cls_00_Def.str_DBS_t06 = Cls_00_Def.str_DBS_t06 & "t06_Ort, "
        Cls_00_Def.str_DBS_t06 = Cls_00_Def.str_DBS_t06 & "t06_Strasse, "
        Cls_00_Def.str_DBS_t06 = Cls_00_Def.str_DBS_t06 & "t06_Dat_von, "
        Cls_00_Def.str_DBS_t06 = Cls_00_Def.str_DBS_t06 & "t06_Dat_bis, "
        Cls_00_Def.str_DBS_t06 = Cls_00_Def.str_DBS_t06 & "t06_Telefon1, "
        Cls_00_Def.str_DBS_t06 = Cls_00_Def.str_DBS_t06 & "t06_Telefon2, "
        Cls_00_Def.str_DBS_t06 = Cls_00_Def.str_DBS_t06 & "t06_Telefax, "
        Cls_00_Def.str_DBS_t06 = Cls_00_Def.str_DBS_t06 & "t06_Mail, "
        Cls_00_Def.str_DBS_t06 = Cls_00_Def.str_DBS_t06 & "t06_Homepage, "
        Cls_00_Def.str_DBS_t06 = Cls_00_Def.str_DBS_t06 & "t06_Komm) "
        '=====================================================================================================================
        't07 Berufe
        Cls_00_Def.str_DBS_t07 = " ("
        ' Seven names. t07_Beruf_t77 carries the t77 prefix inside it but is part of the t07 list.
        Cls_00_Def.str_DBS_t07 = Cls_00_Def.str_DBS_t07 & "t07_ID, "
        Cls_00_Def.str_DBS_t07 = Cls_00_Def.str_DBS_t07 & "t07_FK_t01, "
        Cls_00_Def.str_DBS_t07 = Cls_00_Def.str_DBS_t07 & "t07_Lfd, "
        Cls_00_Def.str_DBS_t07 = Cls_00_Def.str_DBS_t07 & "t07_Beruf_t77, "
        Cls_00_Def.str_DBS_t07 = Cls_00_Def.str_DBS_t07 & "t07_Dat_von, "
        Cls_00_Def.str_DBS_t07 = Cls_00_Def.str_DBS_t07 & "t07_Dat_bis, "
        Cls_00_Def.str_DBS_t07 = Cls_00_Def.str_DBS_t07 & "t07_Komm) "
        '=====================================================================================================================
        't08 Ehrentexte
        Cls_00_Def.str_DBS_t08 = " ("
        ' Five names. Two of them, t08_a04_t01 and t08_t01_ID, carry other prefixes inside the
        ' name after t08_.
        Cls_00_Def.str_DBS_t08 = Cls_00_Def.str_DBS_t08 & "t08_ID, "
        Cls_00_Def.str_DBS_t08 = Cls_00_Def.str_DBS_t08 & "t08_a04_t01, "
        Cls_00_Def.str_DBS_t08 = Cls_00_Def.str_DBS_t08 & "t08_Event, "
        Cls_00_Def.str_DBS_t08 = Cls_00_Def.str_DBS_t08 & "t08_t01_ID, "
        Cls_00_Def.str_DBS_t08 = Cls_00_Def.str_DBS_t08 & "t08_Datum) "
        '---------------------------------------------------------------------------------------------------------------------
        't09 Daten
        Cls_00_Def.str_DBS_t09 = " ("
        ' Six names. t09_lfd is written in lower case, while t06 and t07 spell the same suffix
        ' Lfd, and the string keeps exactly the spelling written here.
        Cls_00_Def.str_DBS_t09 = Cls_00_Def.str_DBS_t09 & "t09_ID, "
        Cls_00_Def.str_DBS_t09 = Cls_00_Def.str_DBS_t09 & "t09_FK_t01, "
        Cls_00_Def.str_DBS_t09 = Cls_00_Def.str_DBS_t09 & "t09_lfd, "
        Cls_00_Def.str_DBS_t09 = Cls_00_Def.str_DBS_t09 & "t09_Typ, "
        Cls_00_Def.str_DBS_t09 = Cls_00_Def.str_DBS_t09 & "t09_FileName, "
        Cls_00_Def.str_DBS_t09 = Cls_00_Def.str_DBS_t09 & "t09_Text) "

        '=====================================================================================================================
        't10 Kommentar (Anzahl Spalten)

        Cls_00_Def.str_DBS_t10 = " ("
        ' Sixty-six names: t10_ID plus sixty-five numbered columns. The numbers always use two
        ' digits, t10_Komm01 through t10_Komm65, so sorting the names as text also puts them in
        ' numeric order.
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_ID, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm01, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm02, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm03, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm04, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm05, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm06, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm07, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm08, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm09, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm10, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm11, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm12, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm13, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm14, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm15, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm16, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm17, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm18, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm19, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm20, "

        ' The blank lines only split the appends into visual blocks. In the built string,
        ' t10_Komm20 and t10_Komm21 are separated by the usual comma and space and nothing else.
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm21, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm22, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm23, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm24, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm25, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm26, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm27, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm28, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm29, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm30, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm31, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm32, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm33, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm34, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm35, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm36, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm37, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm38, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm39, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm40, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm41, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm42, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm43, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm44, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm45, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm46, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm47, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm48, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm49, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm50, "

        ' Changing the number of Komm columns means adding or removing lines here. The closing
        ' parenthesis must then move to the new last entry, which is t10_Komm65 now.
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm51, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm52, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm53, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm54, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm55, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm56, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm57, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm58, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm59, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm60, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm61, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm62, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm63, "
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm64, "
        ' Last entry, so it carries the closing parenthesis followed by a space.
        Cls_00_Def.str_DBS_t10 = Cls_00_Def.str_DBS_t10 & "t10_Komm65) "
        '=====================================================================================================================
        't11 Anmerkungen (Besonderheiten ...)
        Cls_00_Def.str_DBS_t11 = " ("
        ' Five names. t11_Nummer sits between t11_Typ and t11_Text.
        Cls_00_Def.str_DBS_t11 = Cls_00_Def.str_DBS_t11 & "t11_ID, "
        Cls_00_Def.str_DBS_t11 = Cls_00_Def.str_DBS_t11 & "t11_FK_t01, "
        Cls_00_Def.str_DBS_t11 = Cls_00_Def.str_DBS_t11 & "t11_Typ, "
        Cls_00_Def.str_DBS_t11 = Cls_00_Def.str_DBS_t11 & "t11_Nummer, "
        Cls_00_Def.str_DBS_t11 = Cls_00_Def.str_DBS_t11 & "t11_Text) "
        '=====================================================================================================================
        't12 Titel
        Cls_00_Def.str_DBS_t12 = " ("
        ' The smallest shape in this method is an ID and one text column, two names in all, the
        ' same shape as the t77 list.
        Cls_00_Def.str_DBS_t12 = Cls_00_Def.str_DBS_t12 & "t12_ID, "
        Cls_00_Def.str_DBS_t12 = Cls_00_Def.str_DBS_t12 & "t12_Text) "
        '=====================================================================================================================
        't13 Ereignisse
        Cls_00_Def.str_DBS_t13 = " ("
        ' Eleven names. The link column here is spelled t13_ID_t01, not with the _FK_t01 ending
        ' used by t05, t06, t07, t09, t11, t21, t88, t92 and t99.
        Cls_00_Def.str_DBS_t13 = Cls_00_Def.str_DBS_t13 & "t13_ID, "
        Cls_00_Def.str_DBS_t13 = Cls_00_Def.str_DBS_t13 & "t13_ID_t01, "
        Cls_00_Def.str_DBS_t13 = Cls_00_Def.str_DBS_t13 & "t13_Art, "
        Cls_00_Def.str_DBS_t13 = Cls_00_Def.str_DBS_t13 & "t13_Typ, "
        Cls_00_Def.str_DBS_t13 = Cls_00_Def.str_DBS_t13 & "t13_Event, "
        Cls_00_Def.str_DBS_t13 = Cls_00_Def.str_DBS_t13 & "t13_Ort, "
        Cls_00_Def.str_DBS_t13 = Cls_00_Def.str_DBS_t13 & "t13_KB, "
        Cls_00_Def.str_DBS_t13 = Cls_00_Def.str_DBS_t13 & "t13_Detail, "
        Cls_00_Def.str_DBS_t13 = Cls_00_Def.str_DBS_t13 & "t13_Quelle, "
        Cls_00_Def.str_DBS_t13 = Cls_00_Def.str_DBS_t13 & "t13_Datum, "
        Cls_00_Def.str_DBS_t13 = Cls_00_Def.str_DBS_t13 & "t13_Bemerkung) "
        '=====================================================================================================================
        't21 Sterbebuecher
        Cls_00_Def.str_DBS_t21 = " ("
        ' Three names. t21_FK_t01 is the last entry here, not the second as in most lists that
        ' carry it.
        Cls_00_Def.str_DBS_t21 = Cls_00_Def.str_DBS_t21 & "t21_ID, "
        Cls_00_Def.str_DBS_t21 = Cls_00_Def.str_DBS_t21 & "t21_SB, "
        Cls_00_Def.str_DBS_t21 = Cls_00_Def.str_DBS_t21 & "t21_FK_t01) "
        '=====================================================================================================================
        't31 Friedhöfe
        Cls_00_Def.str_DBS_t31 = " ("
        ' Three names. t31_Kurz is the last entry and carries the closing parenthesis and trailing
        ' space.
        Cls_00_Def.str_DBS_t31 = Cls_00_Def.str_DBS_t31 & "t31_ID, "
        Cls_00_Def.str_DBS_t31 = Cls_00_Def.str_DBS_t31 & "t31_Bezeichnung, "
        Cls_00_Def.str_DBS_t31 = Cls_00_Def.str_DBS_t31 & "t31_Kurz) "
        '=====================================================================================================================
        't32 Orte
        Cls_00_Def.str_DBS_t32 = " ("
        ' The t32 and t33 lists both have four names and both end with a Bemerkung column. In
        ' second place, t32 has t32_Typ where t33 has t33_Ort.
        Cls_00_Def.str_DBS_t32 = Cls_00_Def.str_DBS_t32 & "t32_ID, "
        Cls_00_Def.str_DBS_t32 = Cls_00_Def.str_DBS_t32 & "t32_Typ, "
        Cls_00_Def.str_DBS_t32 = Cls_00_Def.str_DBS_t32 & "t32_Ort, "
        Cls_00_Def.str_DBS_t32 = Cls_00_Def.str_DBS_t32 & "t32_Bemerkung) "
        '=====================================================================================================================
        't33 Details (Kirchen usw ...)
        Cls_00_Def.str_DBS_t33 = " ("
        Cls_00_Def.str_DBS_t33 = Cls_00_Def.str_DBS_t33 & "t33_ID, "
        Cls_00_Def.str_DBS_t33 = Cls_00_Def.str_DBS_t33 & "t33_Ort, "
        Cls_00_Def.str_DBS_t33 = Cls_00_Def.str_DBS_t33 & "t33_Detail, "
        Cls_00_Def.str_DBS_t33 = Cls_00_Def.str_DBS_t33 & "t33_Bemerkung) "

        '---------------------------------------------------------------------------------------------------------------------
        't77 Berufe
        Cls_00_Def.str_DBS_t77 = " ("
        ' Two names, the same shape as the t12 list.
        Cls_00_Def.str_DBS_t77 = Cls_00_Def.str_DBS_t77 & "t77_ID, "
        Cls_00_Def.str_DBS_t77 = Cls_00_Def.str_DBS_t77 & "t77_Beruf) "

        '---------------------------------------------------------------------------------------------------------------------
        't88 Korrekturen
        Cls_00_Def.str_DBS_t88 = " ("
        ' Six names. t88_Tab and t88_Feld come before t88_Datum, and the last column is spelled
        ' t88_text in lower case.
        Cls_00_Def.str_DBS_t88 = Cls_00_Def.str_DBS_t88 & "t88_ID, "
        Cls_00_Def.str_DBS_t88 = Cls_00_Def.str_DBS_t88 & "t88_FK_t01, "
        Cls_00_Def.str_DBS_t88 = Cls_00_Def.str_DBS_t88 & "t88_Tab, "
        Cls_00_Def.str_DBS_t88 = Cls_00_Def.str_DBS_t88 & "t88_Feld, "
        Cls_00_Def.str_DBS_t88 = Cls_00_Def.str_DBS_t88 & "t88_Datum, "
        Cls_00_Def.str_DBS_t88 = Cls_00_Def.str_DBS_t88 & "t88_text) "

        '---------------------------------------------------------------------------------------------------------------------
        't92 Daten (End)
        Cls_00_Def.str_DBS_t92 = " ("
        ' Sixteen names. The three numbered t92_Res columns close the list, and t92_Res3 carries
        ' the parenthesis.
        Cls_00_Def.str_DBS_t92 = Cls_00_Def.str_DBS_t92 & "t92_ID, "
        Cls_00_Def.str_DBS_t92 = Cls_00_Def.str_DBS_t92 & "t92_FK_t01, "
        Cls_00_Def.str_DBS_t92 = Cls_00_Def.str_DBS_t92 & "t92_Kekule, "
        Cls_00_Def.str_DBS_t92 = Cls_00_Def.str_DBS_t92 & "t92_Name, "
        Cls_00_Def.str_DBS_t92 = Cls_00_Def.str_DBS_t92 & "t92_Vorname, "
        Cls_00_Def.str_DBS_t92 = Cls_00_Def.str_DBS_t92 & "t92_Gen_Stufe, "
        Cls_00_Def.str_DBS_t92 = Cls_00_Def.str_DBS_t92 & "t92_GDat, "
        Cls_00_Def.str_DBS_t92 = Cls_00_Def.str_DBS_t92 & "t92_SDat, "
        Cls_00_Def.str_DBS_t92 = Cls_00_Def.str_DBS_t92 & "t92_Vater, "
        Cls_00_Def.str_DBS_t92 = Cls_00_Def.str_DBS_t92 & "t92_Mutter, "
        Cls_00_Def.str_DBS_t92 = Cls_00_Def.str_DBS_t92 & "t92_VGrad, "
        Cls_00_Def.str_DBS_t92 = Cls_00_Def.str_DBS_t92 & "t92_Partner_ID, "
        Cls_00_Def.str_DBS_t92 = Cls_00_Def.str_DBS_t92 & "t92_Geschlecht, "
        Cls_00_Def.str_DBS_t92 = Cls_00_Def.str_DBS_t92 & "t92_Res1, "
        Cls_00_Def.str_DBS_t92 = Cls_00_Def.str_DBS_t92 & "t92_Res2, "
        Cls_00_Def.str_DBS_t92 = Cls_00_Def.str_DBS_t92 & "t92_Res3) "

        '=====================================================================================================================
        't99 Temp. Logfile
        Cls_00_Def.str_DBS_t99 = " ("
        ' Ten names. t99_LFD is written in capitals here, unlike lfd or Lfd in other lists, and
        ' t99_TabIndex and t99_FeldNr come just before t99_Aktion at the end.
        Cls_00_Def.str_DBS_t99 = Cls_00_Def.str_DBS_t99 & "t99_ID, "
        Cls_00_Def.str_DBS_t99 = Cls_00_Def.str_DBS_t99 & "t99_FK_t01, "
        Cls_00_Def.str_DBS_t99 = Cls_00_Def.str_DBS_t99 & "t99_LFD, "
        Cls_00_Def.str_DBS_t99 = Cls_00_Def.str_DBS_t99 & "t99_Name, "
        Cls_00_Def.str_DBS_t99 = Cls_00_Def.str_DBS_t99 & "t99_GebName, "
        Cls_00_Def.str_DBS_t99 = Cls_00_Def.str_DBS_t99 & "t99_Vorname, "
        Cls_00_Def.str_DBS_t99 = Cls_00_Def.str_DBS_t99 & "t99_GDat, "
        Cls_00_Def.str_DBS_t99 = Cls_00_Def.str_DBS_t99 & "t99_TabIndex, "
        Cls_00_Def.str_DBS_t99 = Cls_00_Def.str_DBS_t99 & "t99_FeldNr, "
        Cls_00_Def.str_DBS_t99 = Cls_00_Def.str_DBS_t99 & "t99_Aktion) "


    End Sub
    '=====================================================================================================================
    Public Shared Sub Tab_FeldBez()
        '=====================================================================================================================
        Dim Ind_i As Integer

        '--------------------------------------------------------------------------------------------------------------
        For Ind_i = 0 To 7
            ' The clearing covers an 8 by 26 block, indices 0 to 7 and 0 to 25, before anything is
            ' written. A label left by an earlier call therefore never survives in a cell this
            ' method does not assign. str_Tab_Text needs at least 8 slots and str_Feld_Text at
            ' least 8 by 26, or this loop throws.
            Cls_00_Def.str_Tab_Text(Ind_i) = ""
            ' Ind_j is declared by the inner For, so it restarts at 0 for each Ind_i. 8 rows times
            ' 26 columns gives 208 cleared cells.
            For Ind_j As Integer = 0 To 25
                ' Column 0 of every row is set only here, because every caption below starts at
                ' column 1 or later.
                Cls_00_Def.str_Feld_Text(Ind_i, Ind_j) = ""
            Next
        Next

        ' Eight captions fill indices 0 to 7, the same range the clearing loop covered. Only rows
        ' 0 to 4 of str_Feld_Text get field captions below.
        Cls_00_Def.str_Tab_Text(0) = "Basis"
        Cls_00_Def.str_Tab_Text(1) = "Taufe"
        Cls_00_Def.str_Tab_Text(2) = "Beerd."
        Cls_00_Def.str_Tab_Text(3) = "Ehe"
        Cls_00_Def.str_Tab_Text(4) = "Adresse"
        Cls_00_Def.str_Tab_Text(5) = "Berufe"
        Cls_00_Def.str_Tab_Text(6) = "Text"
        Cls_00_Def.str_Tab_Text(7) = "Paten/Zeugen"

        ' Row 0 fills columns 1 to 20 without a gap, and columns 21 to 25 keep the empty text from
        ' the clearing.
        Cls_00_Def.str_Feld_Text(0, 1) = "Name"
        Cls_00_Def.str_Feld_Text(0, 2) = "Geburtsname"
        Cls_00_Def.str_Feld_Text(0, 3) = "Zusatzname"
        Cls_00_Def.str_Feld_Text(0, 4) = "Vorname"
        Cls_00_Def.str_Feld_Text(0, 5) = "Rufname"
        Cls_00_Def.str_Feld_Text(0, 6) = "Spitzname"
        Cls_00_Def.str_Feld_Text(0, 7) = "Titel"
        Cls_00_Def.str_Feld_Text(0, 8) = "Geschlecht"
        Cls_00_Def.str_Feld_Text(0, 9) = "Vater"
        Cls_00_Def.str_Feld_Text(0, 10) = "Mutter"
        Cls_00_Def.str_Feld_Text(0, 11) = "Geb.datum"
        Cls_00_Def.str_Feld_Text(0, 12) = "Datumsart"
        Cls_00_Def.str_Feld_Text(0, 13) = "Geb.Ort"
        Cls_00_Def.str_Feld_Text(0, 14) = "Geb.Urk (Kirche)"
        Cls_00_Def.str_Feld_Text(0, 15) = "Geb.Urk (Stand.)"
        Cls_00_Def.str_Feld_Text(0, 16) = "Sterbedatum"
        Cls_00_Def.str_Feld_Text(0, 17) = "Datumsart"
        Cls_00_Def.str_Feld_Text(0, 18) = "Sterbeort"
        Cls_00_Def.str_Feld_Text(0, 19) = "Sterbeurk (Kirche)"
        Cls_00_Def.str_Feld_Text(0, 20) = "Sterbeurk (Stand.)"

        ' Row 1 has gaps. Columns 9 to 11 are set to empty text again explicitly, and columns 12
        ' to 14 are never assigned and keep the empty text from the clearing. Captions resume at
        ' column 15 and run through 21. Both kinds of gap end up holding the same empty string.
        Cls_00_Def.str_Feld_Text(1, 1) = "Taufdatum"
        Cls_00_Def.str_Feld_Text(1, 2) = "Datumsart"
        Cls_00_Def.str_Feld_Text(1, 3) = "Taufort"
        Cls_00_Def.str_Feld_Text(1, 4) = "Taufkirche"
        Cls_00_Def.str_Feld_Text(1, 5) = "Konfession"
        Cls_00_Def.str_Feld_Text(1, 6) = "Priester"
        Cls_00_Def.str_Feld_Text(1, 7) = "Taufurk"
        Cls_00_Def.str_Feld_Text(1, 8) = "Taufpaten"
        ' These three assignments store the same value the clearing loop already put there, so
        ' removing them would not change the grid.
        Cls_00_Def.str_Feld_Text(1, 9) = ""
        Cls_00_Def.str_Feld_Text(1, 10) = ""
        Cls_00_Def.str_Feld_Text(1, 11) = ""
        ' After the gap, captions restart at column 15, and row 1 ends at column 21.
        Cls_00_Def.str_Feld_Text(1, 15) = "Komm.datum"
        Cls_00_Def.str_Feld_Text(1, 16) = "Datumsart"
        Cls_00_Def.str_Feld_Text(1, 17) = "Komm.Ort"
        Cls_00_Def.str_Feld_Text(1, 18) = "Komm.Kirche"
        Cls_00_Def.str_Feld_Text(1, 19) = "Priester"
        Cls_00_Def.str_Feld_Text(1, 20) = "Komm.Urkunde"
        Cls_00_Def.str_Feld_Text(1, 21) = "Bemerkung"

        ' Row 2 fills columns 1 to 10 only, and columns 11 to 25 stay empty.
        Cls_00_Def.str_Feld_Text(2, 1) = "Beerd.Datum"
        Cls_00_Def.str_Feld_Text(2, 2) = "Datumsart"
        Cls_00_Def.str_Feld_Text(2, 3) = "Beerd.Ort"
        Cls_00_Def.str_Feld_Text(2, 4) = "Bestatt.Art"
        Cls_00_Def.str_Feld_Text(2, 5) = "Priester"
        Cls_00_Def.str_Feld_Text(2, 6) = "Friedhof"
        Cls_00_Def.str_Feld_Text(2, 7) = "Grablage"
        Cls_00_Def.str_Feld_Text(2, 8) = "Todesursache"
        Cls_00_Def.str_Feld_Text(2, 9) = "Sterbeurkunde (Kirche)"
        Cls_00_Def.str_Feld_Text(2, 10) = "Sterbeurkunde (Stand.)"

        ' Row 3 uses columns 1 to 15. The caption "Datumsart" appears at columns 2 and 7 here and
        ' also in rows 0, 1 and 2. The text alone does not pick out one cell; the pair of indices
        ' does.
        Cls_00_Def.str_Feld_Text(3, 1) = "Ehe.Datum 1"
        Cls_00_Def.str_Feld_Text(3, 2) = "Datumsart"
        Cls_00_Def.str_Feld_Text(3, 3) = "Ehe.Ort "
        Cls_00_Def.str_Feld_Text(3, 4) = "Beamter"
        Cls_00_Def.str_Feld_Text(3, 5) = "Ehe.Urkunde 1"
        Cls_00_Def.str_Feld_Text(3, 6) = "Ehe.Datum 2"
        Cls_00_Def.str_Feld_Text(3, 7) = "Datumsart"
        Cls_00_Def.str_Feld_Text(3, 8) = "Ehe.Ort2"
        Cls_00_Def.str_Feld_Text(3, 9) = "Priester"
        Cls_00_Def.str_Feld_Text(3, 10) = "Ehe.Urkunde 2"
        ' Columns 11 to 13 form a third date block. Its date-kind caption at column 12 is
        ' "Ehe.Datumsart", not the plain "Datumsart" used at columns 2 and 7.
        Cls_00_Def.str_Feld_Text(3, 11) = "Ehe.Datum 3"
        Cls_00_Def.str_Feld_Text(3, 12) = "Ehe.Datumsart"
        Cls_00_Def.str_Feld_Text(3, 13) = "Ehe.Urkunde 3"
        Cls_00_Def.str_Feld_Text(3, 14) = "Ehe.Bemerk"
        Cls_00_Def.str_Feld_Text(3, 15) = "Ehe.Kirche"

        ' Row 4 fills columns 1 to 11 and is the last row assigned. Rows 5 to 7, under the
        ' captions Berufe, Text and Paten/Zeugen, stay empty in every column.
        Cls_00_Def.str_Feld_Text(4, 1) = "Land"
        Cls_00_Def.str_Feld_Text(4, 2) = "PLZ"
        Cls_00_Def.str_Feld_Text(4, 3) = "Ort"
        Cls_00_Def.str_Feld_Text(4, 4) = "Strasse"
        Cls_00_Def.str_Feld_Text(4, 5) = "Dat.von"
        Cls_00_Def.str_Feld_Text(4, 6) = "Dat.bis"
        Cls_00_Def.str_Feld_Text(4, 7) = "Tel 1"
        Cls_00_Def.str_Feld_Text(4, 8) = "Tel 2"
        Cls_00_Def.str_Feld_Text(4, 9) = "Fax"
        Cls_00_Def.str_Feld_Text(4, 10) = "Mail"
        Cls_00_Def.str_Feld_Text(4, 11) = "Homepage"

    End Sub

End Class
