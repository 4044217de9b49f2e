' Builds the descendant list of the person whose ID is entered on the NM_Print form, for printing.
' Read_Start_Person_Nachfahren sizes the shared tables. Read_Kinder and Nachfahren_Tab_Read then
' walk the t05_Rolle links breadth-first into Gen_NF, with one row per parent, column 0 the parent
' and the next columns its children sorted by birth. Tab_Nachfahren_Aufbau files every
' parent-child link into one table per generation and gives each descendant a fixed-width key of
' its row index on each level, so sorting the keys puts every person after its ancestors and
' siblings in birth order. Nachfahren_Tab_Insert turns the sorted keys into the Gen_Zeil print
' columns. All state lives in shared module-level variables, and dbl_ID carries the current person
' from step to step.
Imports System.Data.OleDb
Imports System.Drawing.Printing 'Für Verwendung von PrintDocument

Public Class Cls_40_Print_Nachfahren
    ''' <summary>
    ''' Marks the descendant evaluation with int_Merk_Liste = 2 before showing NM_Print.
    ''' </summary>
    Public Shared Sub Nachfahren()
        int_Merk_Liste = 2
        NM_Print.Show()
    End Sub '  --- Aufruf Sub für Nachfahren Auswertungen

    ''' <summary>
    ''' Sizes every shared table from the person count and seeds row 0 of Gen_NF and entry 0 of
    ''' Gen_StufID with the proband ID from tx_P_ID. It then reads the proband's children, walks all
    ''' further generations, and builds and fills the print rows, in that order because each step
    ''' reads what the previous one left in the shared arrays.
    ''' </summary>
    Public Shared Sub Read_Start_Person_Nachfahren()
        Dim iNrStepIDs As Integer = GetNumberOfRecords(con, "t01_Person")
        ' Gen_NF_High sizes the per-entry arrays Gen_ID, Gen_StufID, Gen_XStufe and Gen_Str. When
        ' descendants reached on several lines push int_T5 past it, Tab_Nachfahren_Aufbau raises
        ' it, and Read_Kinder grows Gen_StufID and Gen_XStufe.
        Gen_NF_High = iNrStepIDs + 1
        '  ---------------------------------------------------
        GenZ12 = iNrStepIDs
        ' Every level gets the person count as its bound: one generation may hold nearly all persons.
        GenZ11 = GenZ12
        GenZ10 = GenZ11
        GenZ09 = GenZ10
        GenZ08 = GenZ09
        GenZ07 = GenZ08
        GenZ06 = GenZ07
        GenZ05 = GenZ06
        '  ---------------------------------------------------
        Gen_Nach_Max = 20
        Gen_Lg = 5
        ReDim Gen_15(GenZ12, 2)
        ReDim Gen_14(GenZ12, 2)
        ReDim Gen_13(GenZ12, 2)
        ReDim Gen_12(GenZ12, 2)
        ReDim Gen_11(GenZ11, 2)
        ReDim Gen_10(GenZ10, 2)
        ReDim Gen_09(GenZ09, 2)
        ReDim Gen_08(GenZ08, 2)
        ReDim Gen_07(GenZ07, 2)
        ReDim Gen_06(GenZ06, 2)
        ReDim Gen_05(GenZ12, 2)
        ReDim Gen_04(GenZ12, 2)
        ReDim Gen_03(GenZ12, 2)
        ReDim Gen_02(GenZ12, 2)
        ReDim Gen_01(GenZ12, 2)
        ' Every generation counter starts at 1, so row 0 of each Gen_NN table stays empty. A row
        ' index of 0 in a sort key can then only mean "no ancestor on this level", which keeps an
        ' ancestor's key ahead of its descendants' keys.
        GenZ15 = 1
        GenZ14 = 1
        GenZ13 = 1
        GenZ12 = 1
        GenZ11 = 1
        GenZ10 = 1
        GenZ09 = 1
        GenZ08 = 1
        GenZ07 = 1
        GenZ06 = 1
        GenZ05 = 1
        GenZ04 = 1
        GenZ03 = 1
        GenZ02 = 1
        GenZ01 = 1
        '  ---------------------------------------------------
        ReDim Gen_NF(iNrStepIDs, Gen_Nach_Max)
        ReDim Gen_AltID(Gen_Nach_Max)
        '  ---------------------------------------
        ReDim Gen_ID(Gen_NF_High)
        ReDim Gen_XStufe(Gen_NF_High)
        ReDim Gen_StufID(Gen_NF_High)
        ReDim Gen_Str(Gen_NF_High)
        ' Gen_Tab_Read and Gen_SP are the row and column where Nachfahren_Tab_Read resumes.
        ' Gen_Kek = 1 tells the first Read_Kinder call that row 0 already holds the proband.
        Gen_Tab_Read = 0
        Gen_Kek = 1
        Gen_Stuf = 0
        Gen_XStuf = 0
        Gen_SP = 1
        Gen_STZ = 1
        ' int_T5 counts child entries over all generations. Entry 0 of Gen_StufID and Gen_XStufe
        ' is the proband at level 0, so children found later start at index 1.
        int_T5 = 0
        dbl_ID = NM_Print.tx_P_ID.Text '--- Proband 
        Gen_ID(0) = CLng(dbl_ID)
        Gen_StufID(0) = CInt(dbl_ID)
        Gen_Str(0) = "00000" & dbl_ID.ToString("00000") & "00" & dbl_ID.ToString("00000") & "00"
        int_GenZ = 1
        Gen_NF(0, 0) = CLng(dbl_ID)
        ' int_T1 is the last used Gen_NF row; starting at -1 lets the proband's Read_Kinder call
        ' open row 0.
        int_T1 = -1
        Read_Kinder()
        Nachfahren_Tab_Read()
        Tab_Nachfahren_Aufbau()
        ' Back to the person shown in the main window, so a later save goes to it.
        dbl_ID = lng_ID(int_Zeig_Pers)
        Person_Read_t01_Basis()
    End Sub '  --- Sub öffnen Nachfahren-DB

    Public Shared Sub Nachfahren_Tab_Read()
LoM10:
        ReDim Gen_AltID(Gen_Nach_Max)
        ' The walk is done once every row appended so far has been read. Rows added by the
        ' Read_Kinder calls below raise int_T1 and so extend this walk, which makes it
        ' breadth-first over all generations.
        If Gen_Tab_Read > int_T1 Then Exit Sub
        int_T3 = Gen_Tab_Read
        For iT1 = Gen_SP To Gen_Nach_Max
            ' A 0 column ends the current parent's children: move to the next row from column 1
            ' and restart the loop through LoM10.
            If Gen_NF(int_T3, iT1) = 0 Then
                Gen_Tab_Read = Gen_Tab_Read + 1
                Gen_SP = 1
                GoTo LoM10
            End If

            dbl_ID = Gen_NF(int_T3, iT1)
            Gen_SP = iT1 + 1
            Read_Kinder()
        Next
    End Sub '  --- Zwischenwert Nachfahren-Ebenen (Kinder-Altersfolge)

    ''' <summary>
    ''' Reads the children of dbl_ID (t05_Rolle rows with t05_Typ = 3, where t05_FK_Rolle is the
    ''' child) into a new Gen_NF row. It records each child's generation level in Gen_StufID and
    ''' Gen_XStufe, then has Nachfahren_Sort put the row in birth order. A person without such rows
    ''' adds nothing, and int_T1 stays unchanged.
    ''' </summary>
    Public Shared Sub Read_Kinder()
        Dim sqlQ As OleDbDataReader = Nothing
        Dim Kind As Long
        int_T2 = 0 '  --- int_T2 = Geschwister und eigene Kinder (max. Gen_Nach_Max) 

        ' --- Variante mit mySelect 
        Dim iWriteMode As Integer
        iWriteMode = 0

        str_Where = " where t05_FK_t01 = " & dbl_ID.ToString & " and t05_Typ = 3"

        mySelect.CommandText = "select * from t05_Rolle" & str_Where
        ' Every key starts as "999999", which sorts after the keys of real birth years. After
        ' Nachfahren_Sort the children therefore fill the first Gen_Kind slots, with the fillers
        ' behind them.
        ReDim Gen_Alt1(Gen_Nach_Max)
        For iT6 = 0 To Gen_Nach_Max
            Gen_Alt1(iT6) = "999999"
        Next


        Try
            sqlQ = mySelect.ExecuteReader

            If sqlQ.HasRows Then
                Gen_Kind = 0
                iWriteMode = 1
                int_T1 = int_T1 + 1
                ' When the row lies beyond Gen_NF, the array grows by one row. Array.Copy works on
                ' the flat row-major order, and with the column count unchanged each old row lands
                ' at the same index.
                If int_T1 > UBound(Gen_NF, 1) Then
                    Dim Gen_NF_Alt As Long(,) = Gen_NF
                    ReDim Gen_NF(int_T1, Gen_Nach_Max)
                    Array.Copy(Gen_NF_Alt, Gen_NF, Gen_NF_Alt.Length)
                End If
                ReDim Gen_AltID(Gen_Nach_Max)
                ' Row 0 already holds the proband from Read_Start_Person_Nachfahren, so the first
                ' call only clears Gen_Kek. Later calls write the parent into column 0 and zero
                ' columns 1 to Gen_Nach_Max, so the 0 that ends the children follows them.
                If Gen_Kek = 0 Then
                    Gen_NF(int_T1, int_T2) = CLng(dbl_ID) '  --- int_T2 = 0
                    Nachfahren_Clear()
                Else
                    Gen_Kek = 0
                End If
                ' Stufe_Ermitteln gives the level of dbl_ID plus one, which is the level stored
                ' below for each child: the proband's children get 1, and their children get 2.
                Stufe_Ermitteln()
                Do While sqlQ.Read
                    Kind = CLng(sqlQ("t05_FK_Rolle"))
                    ' int_T2 is the child's column. A 21st child runs past Gen_AltID, and the
                    ' exception lands in the Catch and shows a message. The children read before
                    ' it are still sorted, because iWriteMode is already 1.
                    int_T2 = int_T2 + 1
                    int_T5 = int_T5 + 1 '  --- Gen_STZ = Sätze aller Stufen 
                    Gen_AltID(int_T2) = Kind '  --- t05_FK_Rolle = Kind-ID 
                    ' A descendant reached on two lines takes two entries, here and in Gen_NF; Stufe_Ermitteln reads up to int_T5 + 1.
                    If int_T5 >= UBound(Gen_StufID) Then ReDim Preserve Gen_StufID(int_T5 + 1), Gen_XStufe(int_T5 + 1)
                    Gen_StufID(int_T5) = CInt(Kind) '  --- Nur für Nachfolger = Sohn, Enkel usw. der ID aus anderer Ebene
                    Gen_XStufe(int_T5) = Gen_XStuf
                    Gen_STZ = Gen_STZ + 1
                    Gen_Kind = Gen_Kind + 1
                Loop
            End If
            sqlQ.Close()
        Catch ex As Exception
            If sqlQ IsNot Nothing Then sqlQ.Close()
            MsgBox(ex.Message)
        End Try

        ' Sorting only when rows came back keeps the previous parent's Gen_NF row, still at
        ' int_T1, from being rewritten with the old Gen_Kind.
        If iWriteMode = 1 Then Nachfahren_Sort()
    End Sub '  --- Einlesen Kinder aus t05 in String[,]

    ''' <summary>
    ''' Zeros only the child columns of row int_T1; column 0 keeps the parent just written.
    ''' </summary>
    Public Shared Sub Nachfahren_Clear()
        Dim X As Integer
        For X = 1 To Gen_Nach_Max
            Gen_NF(int_T1, X) = 0
        Next
    End Sub

    ''' <summary>
    ''' Looks up dbl_ID among the recorded entries 0 to Gen_STZ and returns its level plus one in
    ''' Gen_XStuf. The first match wins, and with no match the previous Gen_XStuf is incremented.
    ''' Example: the proband is entry 0 with level 0, so for the proband it gives 1.
    ''' </summary>
    Public Shared Sub Stufe_Ermitteln()
        For X = 0 To Gen_STZ
            If dbl_ID = Gen_StufID(X) Then
                Gen_XStuf = Gen_XStufe(X)
                Exit For
            End If
        Next
        Gen_XStuf = Gen_XStuf + 1
    End Sub

    ''' <summary>
    ''' Loads each new child with Person_Read_t01_Basis and builds a key of birth year (4 digits),
    ''' month (2) and ID (5). Missing date parts become 0 through Val, so undated children sort
    ''' first. The sorted keys write the IDs back into Gen_NF row int_T1 from column 1.
    ''' </summary>
    Public Shared Sub Nachfahren_Sort()
        Dim Sub_Alt As String
        Dim X As Integer
        For IP_Z = 1 To Gen_Kind
            If Gen_AltID(IP_Z) > 0 Then
                dbl_ID = Gen_AltID(IP_Z)
                Person_Read_t01_Basis()
                Dim iJJJJ, iMM As Integer
                iJJJJ = Val(p_str_GDat_JJ)
                iMM = Val(p_str_GDat_MM)
                Sub_Alt = iJJJJ.ToString("0000") & iMM.ToString("00")
                Gen_Alt1(IP_Z) = Sub_Alt & dbl_ID.ToString("00000")
            End If
        Next IP_Z
        Array.Sort(Gen_Alt1)
        Dim Nr As Integer
        Nr = 1
        For X = 0 To Gen_Kind - 1
            ' Characters 7 to 11 are the ID: a child 417 born March 1952 has the key
            ' "19520300417", which gives 417. IDs above 99999 do not fit these five places.
            Dim iGNr As Integer = Val(Mid(Gen_Alt1(X), 7, 5))
            Gen_NF(int_T1, Nr) = iGNr
            Nr = Nr + 1
        Next
    End Sub

    ''' <summary>
    ''' Builds the print order in two passes over Gen_NF. The first pass files every parent-child
    ''' pair into the table of the child's generation (Gen_01 to Gen_15, via GenTabNN). The second
    ''' walks each child back up through those tables with ReadTab_NN and turns the row index found
    ''' on each level into a sort key. It then sorts the keys and hands them to
    ''' Nachfahren_Tab_Insert.
    ''' </summary>
    Public Shared Sub Tab_Nachfahren_Aufbau()
        Dim iZ1 = 0, iZ2 = 0
        Dim iStufe As Integer
        ' Descendants reached on two lines can outnumber the persons: every table gets room for all int_T5 entries.
        If int_T5 >= Gen_NF_High Then
            Gen_NF_High = int_T5 + 1
            ReDim Gen_Str(Gen_NF_High), Gen_01(Gen_NF_High, 2), Gen_02(Gen_NF_High, 2), Gen_03(Gen_NF_High, 2), Gen_04(Gen_NF_High, 2), Gen_05(Gen_NF_High, 2), Gen_06(Gen_NF_High, 2), Gen_07(Gen_NF_High, 2),
                Gen_08(Gen_NF_High, 2), Gen_09(Gen_NF_High, 2), Gen_10(Gen_NF_High, 2), Gen_11(Gen_NF_High, 2), Gen_12(Gen_NF_High, 2), Gen_13(Gen_NF_High, 2), Gen_14(Gen_NF_High, 2), Gen_15(Gen_NF_High, 2)
        End If
        ReDim Gen_x1(Gen_NF_High)
        ReDim Gen_x2(Gen_NF_High)
        ' Index iZ1 of Gen_x1 and Gen_x2 is only a hand-over slot for GenTabNN, which copies the
        ' pair at once, so the next child of the same row may overwrite it.
        For iT1 = 0 To int_T1
            For iT2 = 1 To Gen_Nach_Max
                Gen_x1(iZ1) = CInt(Gen_NF(iT1, 0))
                Gen_x2(iZ1) = CInt(Gen_NF(iT1, iT2))
                If Gen_NF(iT1, iT2) = 0 Then Exit For
                dbl_ID = Gen_x2(iZ1)
                Stufe_Ermitteln()
                ' Stufe_Ermitteln returns one more than the stored level, so subtracting 1 gives
                ' the child's own generation; levels above 15 match no table and are left out.
                iStufe = Gen_XStuf - 1
                If iStufe = 1 Then GenTab01(iZ1)
                If iStufe = 2 Then GenTab02(iZ1)
                If iStufe = 3 Then GenTab03(iZ1)
                If iStufe = 4 Then GenTab04(iZ1)
                If iStufe = 5 Then GenTab05(iZ1)
                If iStufe = 6 Then GenTab06(iZ1)
                If iStufe = 7 Then GenTab07(iZ1)
                If iStufe = 8 Then GenTab08(iZ1)
                If iStufe = 9 Then GenTab09(iZ1)
                If iStufe = 10 Then GenTab10(iZ1)
                If iStufe = 11 Then GenTab11(iZ1)
                If iStufe = 12 Then GenTab12(iZ1)
                If iStufe = 13 Then GenTab13(iZ1)
                If iStufe = 14 Then GenTab14(iZ1)
                If iStufe = 15 Then GenTab15(iZ1)
                int_GenZ = int_GenZ + 1
                iZ2 = iZ2 + 1
            Next
            iZ1 = iZ1 + 1
        Next
        ReDim Gen_x1(Gen_NF_High)
        ReDim Gen_x2(Gen_NF_High)
        int_GenZ = 0
        ' The proband goes in first with all level indices 0 and level 0, so its key sorts ahead
        ' of everyone.
        Dim Htz1 As Integer = CInt(Gen_NF(0, 0))
        Stufen_Start()
        Tab_Insert(Htz1, 0)
        For iT1 = 0 To int_T1
            For iT2 = 1 To Gen_Nach_Max
                Gen_x1(iZ1) = CInt(Gen_NF(iT1, 0))
                Gen_x2(iZ1) = CInt(Gen_NF(iT1, iT2))
                If Gen_NF(iT1, iT2) = 0 Then Exit For

                dbl_ID = Gen_x2(iZ1)
                Htz1 = CInt(dbl_ID)
                ' Path indices are cleared for each child, because ReadTab_NN sets only the levels
                ' from 1 to the child's own, and deeper values left from an earlier child would
                ' misplace the key.
                Stufen_Start()
                Stufe_Ermitteln()
                iStufe = Gen_XStuf - 1
                ' ReadTab_NN stores the child's row in its level, moves dbl_ID to the parent and
                ' calls the level below. int_ST1 to int_STn thus end up holding the row indices
                ' from the generation-1 ancestor down to the child.
                If iStufe = 1 Then ReadTab_01()
                If iStufe = 2 Then ReadTab_02()
                If iStufe = 3 Then ReadTab_03()
                If iStufe = 4 Then ReadTab_04()
                If iStufe = 5 Then ReadTab_05()
                If iStufe = 6 Then ReadTab_06()
                If iStufe = 7 Then ReadTab_07()
                If iStufe = 8 Then ReadTab_08()
                If iStufe = 9 Then ReadTab_09()
                If iStufe = 10 Then ReadTab_10()
                If iStufe = 11 Then ReadTab_11()
                If iStufe = 12 Then ReadTab_12()
                If iStufe = 13 Then ReadTab_13()
                If iStufe = 14 Then ReadTab_14()
                If iStufe = 15 Then ReadTab_15()
                Tab_Insert(Htz1, iStufe)
            Next
        Next
        ReDim Gen_Str1(int_GenZ - 1)
        For X = 0 To int_GenZ - 1
            Gen_Str1(X) = Gen_Str(X)
        Next
        ' Example: proband 12 has 45 zeros + "00012" + "00", and its child 34 in Gen_01 row 1 has
        ' "001" + 42 zeros + "00034" + "01". A grandchild 56 in Gen_02 row 1 has "001001" + 39
        ' zeros + "00056" + "02", so the sorted order is proband, child, grandchild.
        Array.Sort(Gen_Str1)
        Nachfahren_Tab_Insert(int_GenZ)
    End Sub

    ''' <summary>
    ''' Appends a 52-character key to Gen_Str at int_GenZ: fifteen 3-digit row indices for levels 1
    ''' to 15, then the 5-digit person number and the 2-digit level. Nachfahren_Tab_Insert reads the
    ''' number at position 46 and the level at 51, so these widths must stay as they are.
    ''' </summary>
    Public Shared Sub Tab_Insert(int_P_Nr As Integer, iStx As Integer)
        Dim Htz As String = int_ST1.ToString("000") & int_ST2.ToString("000") & int_ST3.ToString("000") &
            int_ST4.ToString("000") & int_ST5.ToString("000") & int_ST6.ToString("000") & int_ST7.ToString("000")
        Htz = Htz & int_ST8.ToString("000") & int_ST9.ToString("000") & int_ST10.ToString("000") &
            int_ST11.ToString("000") & int_ST12.ToString("000")
        Htz = Htz & int_ST13.ToString("000") & int_ST14.ToString("000") & int_ST15.ToString("000")
        Htz = Htz & int_P_Nr.ToString("00000") & iStx.ToString("00")
        Gen_Str(int_GenZ) = Htz
        int_GenZ = int_GenZ + 1
    End Sub

    Public Shared Sub Stufen_Start()
        int_ST1 = 0 : int_ST2 = 0 : int_ST3 = 0 : int_ST4 = 0 : int_ST5 = 0 : int_ST6 = 0 : int_ST7 = 0
        int_ST8 = 0 : int_ST9 = 0 : int_ST10 = 0 : int_ST11 = 0 : int_ST12 = 0 : int_ST13 = 0 : int_ST14 = 0 : int_ST15 = 0
    End Sub

    ''' <summary>
    ''' Appends a parent (column 1) and child (column 2) pair for generation 1 at GenZ01, starting
    ''' from row 1; GenTab02 to GenTab15 do the same for their own generation.
    ''' </summary>
    Public Shared Sub GenTab01(iZ As Integer)
        Gen_01(GenZ01, 1) = Gen_x1(iZ)
        Gen_01(GenZ01, 2) = Gen_x2(iZ)
        GenZ01 = GenZ01 + 1
    End Sub

    Public Shared Sub GenTab02(iZ As Integer)
        Gen_02(GenZ02, 1) = Gen_x1(iZ)
        Gen_02(GenZ02, 2) = Gen_x2(iZ)
        GenZ02 = GenZ02 + 1
    End Sub

    Public Shared Sub GenTab03(iZ As Integer)
        Gen_03(GenZ03, 1) = Gen_x1(iZ)
        Gen_03(GenZ03, 2) = Gen_x2(iZ)
        GenZ03 = GenZ03 + 1
    End Sub

    Public Shared Sub GenTab04(iZ As Integer)
        Gen_04(GenZ04, 1) = Gen_x1(iZ)
        Gen_04(GenZ04, 2) = Gen_x2(iZ)
        GenZ04 = GenZ04 + 1
    End Sub

    Public Shared Sub GenTab05(iZ As Integer)
        Gen_05(GenZ05, 1) = Gen_x1(iZ)
        Gen_05(GenZ05, 2) = Gen_x2(iZ)
        GenZ05 = GenZ05 + 1
    End Sub

    Public Shared Sub GenTab06(iZ As Integer)
        Gen_06(GenZ06, 1) = Gen_x1(iZ)
        Gen_06(GenZ06, 2) = Gen_x2(iZ)
        GenZ06 = GenZ06 + 1
    End Sub

    Public Shared Sub GenTab07(iZ As Integer)
        Gen_07(GenZ07, 1) = Gen_x1(iZ)
        Gen_07(GenZ07, 2) = Gen_x2(iZ)
        GenZ07 = GenZ07 + 1
    End Sub

    Public Shared Sub GenTab08(iZ As Integer)
        Gen_08(GenZ08, 1) = Gen_x1(iZ)
        Gen_08(GenZ08, 2) = Gen_x2(iZ)
        GenZ08 = GenZ08 + 1
    End Sub

    Public Shared Sub GenTab09(iZ As Integer)
        Gen_09(GenZ09, 1) = Gen_x1(iZ)
        Gen_09(GenZ09, 2) = Gen_x2(iZ)
        GenZ09 = GenZ09 + 1
    End Sub

    Public Shared Sub GenTab10(iZ As Integer)
        Gen_10(GenZ10, 1) = Gen_x1(iZ)
        Gen_10(GenZ10, 2) = Gen_x2(iZ)
        GenZ10 = GenZ10 + 1
    End Sub

    Public Shared Sub GenTab11(iZ As Integer)
        Gen_11(GenZ11, 1) = Gen_x1(iZ)
        Gen_11(GenZ11, 2) = Gen_x2(iZ)
        GenZ11 = GenZ11 + 1
    End Sub

    Public Shared Sub GenTab12(iZ As Integer)
        Gen_12(GenZ12, 1) = Gen_x1(iZ)
        Gen_12(GenZ12, 2) = Gen_x2(iZ)
        GenZ12 = GenZ12 + 1
    End Sub

    Public Shared Sub GenTab13(iZ As Integer)
        Gen_13(GenZ13, 1) = Gen_x1(iZ)
        Gen_13(GenZ13, 2) = Gen_x2(iZ)
        GenZ13 = GenZ13 + 1
    End Sub

    Public Shared Sub GenTab14(iZ As Integer)
        Gen_14(GenZ14, 1) = Gen_x1(iZ)
        Gen_14(GenZ14, 2) = Gen_x2(iZ)
        GenZ14 = GenZ14 + 1
    End Sub

    Public Shared Sub GenTab15(iZ As Integer)
        Gen_15(GenZ15, 1) = Gen_x1(iZ)
        Gen_15(GenZ15, 2) = Gen_x2(iZ)
        GenZ15 = GenZ15 + 1
    End Sub

    ''' <summary>
    ''' Finds the first row of generation 1 whose child is dbl_ID, keeps its index in int_ST1 and
    ''' moves dbl_ID to that parent. If nothing matches, dbl_ID and int_ST1 stay as they were.
    ''' </summary>
    Public Shared Sub ReadTab_01()
        For X = 0 To GenZ01 - 1
            If Gen_01(X, 2) = dbl_ID Then
                dbl_ID = Gen_01(X, 1)
                int_ST1 = X
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs the same search on generation 2, then continues one level up with ReadTab_01; every
    ''' ReadTab_NN chains down to ReadTab_01 this way. The chain goes on only after a match, so a
    ''' child missing from its table keeps 0 on all lower levels.
    ''' </summary>
    Public Shared Sub ReadTab_02()
        For X = 0 To GenZ02 - 1
            If Gen_02(X, 2) = dbl_ID Then
                dbl_ID = Gen_02(X, 1)
                int_ST2 = X
                ReadTab_01()
                Exit For
            End If
        Next
    End Sub

    Public Shared Sub ReadTab_03()
        For X = 0 To GenZ03 - 1
            If Gen_03(X, 2) = dbl_ID Then
                dbl_ID = Gen_03(X, 1)
                int_ST3 = X
                ReadTab_02()
                Exit For
            End If
        Next
    End Sub

    Public Shared Sub ReadTab_04()
        For X = 0 To GenZ04 - 1
            If Gen_04(X, 2) = dbl_ID Then
                dbl_ID = Gen_04(X, 1)
                int_ST4 = X
                ReadTab_03()
                Exit For
            End If
        Next
    End Sub

    Public Shared Sub ReadTab_05()
        For X = 0 To GenZ05 - 1
            If Gen_05(X, 2) = dbl_ID Then
                dbl_ID = Gen_05(X, 1)
                int_ST5 = X
                ReadTab_04()
                Exit For
            End If
        Next
    End Sub

    Public Shared Sub ReadTab_06()
        For X = 0 To GenZ06 - 1
            If Gen_06(X, 2) = dbl_ID Then
                dbl_ID = Gen_06(X, 1)
                int_ST6 = X
                ReadTab_05()
                Exit For
            End If
        Next
    End Sub

    Public Shared Sub ReadTab_07()
        For X = 0 To GenZ07 - 1
            If Gen_07(X, 2) = dbl_ID Then
                dbl_ID = Gen_07(X, 1)
                int_ST7 = X
                ReadTab_06()
                Exit For
            End If
        Next
    End Sub

    Public Shared Sub ReadTab_08()
        For X = 0 To GenZ08 - 1
            If Gen_08(X, 2) = dbl_ID Then
                dbl_ID = Gen_08(X, 1)
                int_ST8 = X
                ReadTab_07()
                Exit For
            End If
        Next
    End Sub

    Public Shared Sub ReadTab_09()
        For X = 0 To GenZ09 - 1
            If Gen_09(X, 2) = dbl_ID Then
                dbl_ID = Gen_09(X, 1)
                int_ST9 = X
                ReadTab_08()
                Exit For
            End If
        Next
    End Sub

    Public Shared Sub ReadTab_10()
        For X = 0 To GenZ10 - 1
            If Gen_10(X, 2) = dbl_ID Then
                dbl_ID = Gen_10(X, 1)
                int_ST10 = X
                ReadTab_09()
                Exit For
            End If
        Next
    End Sub

    Public Shared Sub ReadTab_11()
        For X = 0 To GenZ11 - 1
            If Gen_11(X, 2) = dbl_ID Then
                dbl_ID = Gen_11(X, 1)
                int_ST11 = X
                ReadTab_10()
                Exit For
            End If
        Next
    End Sub

    Public Shared Sub ReadTab_12()
        For X = 0 To GenZ12 - 1
            If Gen_12(X, 2) = dbl_ID Then
                dbl_ID = Gen_12(X, 1)
                int_ST12 = X
                ReadTab_11()
                Exit For
            End If
        Next
    End Sub

    Public Shared Sub ReadTab_13()
        For X = 0 To GenZ13 - 1
            If Gen_13(X, 2) = dbl_ID Then
                dbl_ID = Gen_13(X, 1)
                int_ST13 = X
                ReadTab_12()
                Exit For
            End If
        Next
    End Sub

    Public Shared Sub ReadTab_14()
        For X = 0 To GenZ14 - 1
            If Gen_14(X, 2) = dbl_ID Then
                dbl_ID = Gen_14(X, 1)
                int_ST14 = X
                ReadTab_13()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Top of the chain: for a generation-15 descendant it fills int_ST15 and, through ReadTab_14
    ''' down to ReadTab_01, every lower level whose ancestor is found.
    ''' </summary>
    Public Shared Sub ReadTab_15()
        For X = 0 To GenZ15 - 1
            If Gen_15(X, 2) = dbl_ID Then
                dbl_ID = Gen_15(X, 1)
                int_ST15 = X
                ReadTab_14()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills the print columns Gen_Zeil1 to Gen_Zeil8 for the i23 sorted keys. Each person is read
    ''' back by the ID at position 46 and shown with its level, relation word, a name indented by
    ''' one dot per level, its ID, its parent IDs and its birth and death dates.
    ''' </summary>
    Public Shared Sub Nachfahren_Tab_Insert(i23 As Integer)
        NM_Print.ClearGenZeilen(i23 - 1)
        For iT1 = 0 To i23 - 1
            dbl_ID = CDbl(Mid(Gen_Str1(iT1), 46, 5))
            Person_Read_t01_Basis()
            Gen_Stuf = CInt(Mid(Gen_Str1(iT1), 51, 2))
            Gen_Zeil1(iT1) = Gen_Stuf.ToString("##0") & " "
            V_GradN(Gen_Stuf)
            Gen_Zeil2(iT1) = Gen_Grad
            If Gen_Stuf > 0 Then
                For i1 = 1 To Gen_Stuf
                    Gen_Zeil3(iT1) = Gen_Zeil3(iT1) & "."
                Next
            End If
            Gen_Zeil3(iT1) = Gen_Zeil3(iT1) & p_str_Name
            If p_str_GebName <> p_str_Name Then Gen_Zeil3(iT1) &= ", geb. " & p_str_GebName
            Gen_Zeil3(iT1) &= ", " & p_str_Vorname
            Gen_Zeil4(iT1) = dbl_ID.ToString("####0")
            Gen_Zeil5(iT1) = p_int_Vater.ToString("####0")
            Gen_Zeil6(iT1) = p_int_Mutter.ToString("####0")
            Gen_Zeil7(iT1) = "*" & p_str_GDat_TT & "." & p_str_GDat_MM & "." & p_str_GDat_JJ
            Gen_Zeil8(iT1) = "+" & p_str_SDat_TT & "." & p_str_SDat_MM & "." & p_str_SDat_JJ
        Next
        ' A page prints int_NF_Seit_Max + 1 rows; Gen_Zeilen is the last row index.
        int_Anz_Seit = Gen_Zeilen \ (int_NF_Seit_Max + 1) + 1
        int_Anz_Sub = 0
        Gen_Merk_Zeile = 0
    End Sub

    ''' <summary>
    ''' Sets Gen_Grad to the German relation word for level i25 and the sex in p_str_Geschl ("M"
    ''' male, "W" or "F" female); any other sex leaves it empty except at level 0. From level 4 on,
    ''' the number of "Ur" is written as a number: level 5 gives "Ur(3)enkel".
    ''' </summary>
    Public Shared Sub V_GradN(i25 As Integer)
        Gen_Grad = ""
        If i25 = 0 Then Gen_Grad = "Proband"
        If i25 = 1 Then
            If p_str_Geschl = "M" Then Gen_Grad = "Sohn"
            If p_str_Geschl = "W" Or p_str_Geschl = "F" Then Gen_Grad = "Tochter"
        End If
        If i25 = 2 Then
            If p_str_Geschl = "M" Then Gen_Grad = "Enkel"
            If p_str_Geschl = "W" Or p_str_Geschl = "F" Then Gen_Grad = "Enkelin"
        End If
        If i25 = 3 Then
            If p_str_Geschl = "M" Then Gen_Grad = "Urenkel"
            If p_str_Geschl = "W" Or p_str_Geschl = "F" Then Gen_Grad = "Urenkelin"
        End If
        If i25 > 3 Then
            If p_str_Geschl = "M" Then Gen_Grad = "Ur(" & CStr(i25 - 2).ToString & ")enkel"
            If p_str_Geschl = "W" Or p_str_Geschl = "F" Then Gen_Grad = "Ur(" & (i25 - 2).ToString & ")enkelin"
        End If
    End Sub

    ' ----------------------------------------------------------------------------------
    Private WithEvents PrintDoc As New System.Drawing.Printing.PrintDocument 'Eigene DruckWidget

End Class
