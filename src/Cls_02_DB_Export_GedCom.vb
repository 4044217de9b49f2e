' Writes the people of the open database to a GEDCOM 5.5.1 text file and has unfinished groundwork
' for reading one back. All routines talk through shared fields: a caller sets str_Ged_TAG,
' str_Ged_Fil and str_Ged_Daten, then calls Ged_Write, which appends one line and resets the three
' fields. Exp_GedCom truncates the output file, writes the header, then the INDI records, then the
' FAM records, then the trailer, and finally reloads the person who was shown before. The reading
' side counts INDI lines and takes the numeric ID out of each @I..@ reference.
Imports GalvaTor.Cls_00_Def
Imports GalvaTor.Cls_02_DB_Person_Read
Imports GalvaTor.Cls_09_Mask_Person

Friend Class Cls_02_DB_Export_GedCom
    Public Sub New()

    End Sub
    Public Shared Sub Exp_GedCom()
        ' Keeps the current person's ID so that person can be read back at the end. The export walks
        ' every person through the same shared fields.
        Dim dbl_old As Double
        ' The old ID is saved before the export overwrites p_int_ID and dbl_ID for every person,
        ' and it is restored through dbl_ID just before Person_Read_01 runs.
        dbl_old = p_int_ID

        ' This must run first: it empties the output file, and every later write appends to it.
        ExGedCom_Auswahl()

        GalvaTor.Cursor = Cursors.WaitCursor

        Call Header_Gedcom()

        ' p_int_ID is set to 0 before the walk starts, so no person is left out by the sibling
        ' query until the family loop sets a husband.
        p_int_ID = 0
        Call Read_NM_DB()

        'Write TRAILER
        str_Ged_TAG = "0 TRLR"
        str_Ged_Daten = ""
        Call Ged_Write()

        dbl_ID = dbl_old
        Call Cls_02_DB_Person_Read.Person_Read_01()
        GalvaTor.Cursor = Cursors.Default

    End Sub
    Public Shared Sub ExGedCom_Auswahl()

        ' The GEDCOM output goes to str_LogFile in str_Directory, which is also the file that
        ' Ged_Write appends to.
        str_LogFile = str_Directory + "/LogFile.txt"

        ' File.CreateText creates the file or truncates an existing one, and the empty Using block
        ' closes it again at once. A new export therefore never keeps lines from an earlier run.
        Using logfile As IO.TextWriter = IO.File.CreateText(str_LogFile)
        End Using

    End Sub
    Public Shared Sub Header_Gedcom()

        'Write HEADER
        str_Ged_TAG = "0 HEAD"
        str_Ged_Daten = ""
        Call Ged_Write()

        ' The level numbers in the tags build the header tree. VERS and CORP are under SOUR, ADDR
        ' is under CORP, and the CONT lines continue the address.
        str_Ged_TAG = "1 SOUR"
        str_Ged_Daten = "NM-Ahnen"
        Call Ged_Write()

        str_Ged_TAG = "2 VERS"
        str_Ged_Daten = "1.0"
        Call Ged_Write()

        str_Ged_TAG = "2 CORP"
        str_Ged_Daten = "Max Mustermann"
        Call Ged_Write()

        str_Ged_TAG = "3 ADDR"
        str_Ged_Daten = "Beispielweg 1"
        Call Ged_Write()

        str_Ged_TAG = "4 CONT"
        str_Ged_Daten = "12345 Musterstadt"
        Call Ged_Write()

        str_Ged_TAG = "4 CONT"
        str_Ged_Daten = "Germany"
        Call Ged_Write()

        str_Ged_TAG = "1 GEDC"
        str_Ged_Daten = ""
        ' str_Ged_Fil is cleared because GEDC has no value, so no space follows the tag.
        str_Ged_Fil = ""
        Call Ged_Write()

        str_Ged_TAG = "2 VERS"
        str_Ged_Daten = "5.5.1"
        Call Ged_Write()

        str_Ged_TAG = "2 FORM"
        str_Ged_Daten = "Lineage Linked"
        Call Ged_Write()

        ' UTF-8 is what File.AppendText writes, so this header value matches the bytes of the
        ' file.
        str_Ged_TAG = "1 CHAR"
        str_Ged_Daten = "UTF-8"
        Call Ged_Write()

        str_Ged_TAG = "1 SUBM"
        str_Ged_Daten = "@S1@"
        Call Ged_Write()

        str_Ged_TAG = "1 PLAC"
        Call Ged_Write()

        ' This FORM sets six comma-separated place parts. Every PLAC value written later has six
        ' fields to match, for example "Town,,,,," when no details are known.
        str_Ged_TAG = "2 FORM"
        str_Ged_Daten = "Town, Area code, County, Region, Country, Subdivision"
        Call Ged_Write()

        ' This is the submitter record that "1 SUBM @S1@" points to. Its NAME is the database
        ' name.
        str_Ged_TAG = "0 @S1@"
        str_Ged_Daten = "SUBM"
        Call Ged_Write()

        str_Ged_TAG = "1 NAME"
        str_Ged_Daten = str_DBName
        Call Ged_Write()

    End Sub
    Public Shared Sub Read_NM_DB()

        Dim ged_zeile As Integer

        ' lng_ID holds the int_Ged_Anz persons from index 0; its last slot stays 0.
        For ged_zeile = 0 To int_Ged_Anz - 1
            ' The person's ID goes into dbl_ID. Gedcom_Indi uses it for the @I..@ reference, and
            ' Gedcom_Familie restores p_int_ID from it.
            dbl_ID = lng_ID(ged_zeile)

            ' The mask is cleared before each person, so values of the person before cannot stay
            ' in fields the next person leaves empty.
            Mask_Clear()

            Call Person_Read_t01_Basis() 'Person information
            Call Person_Read_t02()       'Person Events
            Call Person_Read_t03()       'Attributes
            Call Person_Read_t13()       'Notes

            ' All reads have to finish before this, because Transfer_ExDaten writes only from the
            ' fields they fill.
            Call Transfer_ExDaten()
        Next

        ' Person_Read_t04_Gedcom fills Ged_Ehe, Ged_P1 and Ged_P2 from slot 1 up to dbl_Max_T04.
        ' That is why the loop below starts at 1 and not at 0.
        Call Person_Read_t04_Gedcom()
        For int_ehe As Double = 1 To dbl_Max_T04
            ' The family reference "@F<Ged_Ehe>@" must be the same one that Gedcom_Familie writes
            ' in FAMS/FAMC, or the links would not resolve.
            str_Ged_TAG = "0 @F" + Ged_Ehe(int_ehe).ToString + "@ FAM"
            str_Ged_Daten = ""
            Call Ged_Write()

            str_Ged_TAG = "1 HUSB"
            str_Ged_Daten = "@I" + Ged_P1(int_ehe).ToString + "@"
            Call Ged_Write()

            str_Ged_TAG = "1 WIFE"
            str_Ged_Daten = "@I" + Ged_P2(int_ehe).ToString + "@"
            Call Ged_Write()

            ' The parents are set so that the child test below can compare each sibling row
            ' against both of them.
            p_int_Vater = Ged_P1(int_ehe)
            p_int_Mutter = Ged_P2(int_ehe)
            ' Person_Read_t05_Geschwister leaves out p_int_ID: the husband, no child of his own
            ' family (after the person loop it held the last person read, maybe a child here).
            p_int_ID = Ged_P1(int_ehe)
            ' the marriage source (p_str_EUrk1, slots 9 and 10) is the husband's
            Call Person_Read_t13()

            Call Person_Read_t05_Geschwister()

            ' A row is written as CHIL only when both its father and mother match this couple.
            ' Children of the husband with another partner are left out of this family.
            For index As Integer = 0 To int_Ges
                If p_int_Vater = tg_lng_IDV(index) And p_int_Mutter = tg_lng_IDM(index) Then
                    str_Ged_TAG = "1 CHIL"
                    str_Ged_Daten = "@I" + tg_lng_ID(index).ToString + "@"
                    Call Ged_Write()
                End If
            Next

            'DB Table Partnerschaft: the t04_Ehe row of partner 1 (p_int_ID) and partner 2
            p_int_Ehe41 = Ged_P2(int_ehe)
            Call Person_Read_EheDaten()

            ' MARR and its sub-lines are written only when int_Gedcom is 1 after
            ' Person_Read_EheDaten. Otherwise the FAM record keeps only HUSB, WIFE and CHIL.
            If int_Gedcom = 1 Then
                str_Ged_TAG = "1 MARR"
                Call Ged_Write()

                If p_str_EDat1_JJ <> "" Then
                    Call Gedcom_Datum(p_str_EDat1_TT, p_str_EDat1_MM, p_str_EDat1_JJ)
                End If

                If p_str_EOrt1 <> "" Then
                    str_Ged_TAG = "2 PLAC"
                    ' The trailing commas fill the other five place parts. Gedcom_Ort may replace
                    ' this value with a full place before Ged_Write.
                    str_Ged_Daten = p_str_EOrt1 + ",,,,,"
                    Ged_Ort = p_str_EOrt1
                    Call Gedcom_Ort()
                    Call Ged_Write()
                    ' Gedcom_Map runs after Ged_Write, so its level-3 MAP lines come after, and
                    ' nest under, the level-2 PLAC line.
                    Call Gedcom_Map()
                End If

                If p_str_EUrk1 <> "" Then
                    str_Ged_TAG = "2 SOUR"
                    str_Ged_Daten = p_str_Quelle(9)
                    If p_str_Quelle(10) <> "" Then
                        str_Ged_Daten = str_Ged_Daten + " " + p_str_Quelle(10)
                    End If
                    Call Ged_Write()
                End If

                If p_str_E_Bemerk <> "" Then
                    str_Ged_TAG = "2 NOTE"
                    str_Ged_Daten = p_str_E_Bemerk
                    Call Ged_Write()
                End If
            End If

        Next

    End Sub
    Public Shared Sub Transfer_ExDaten()

        ' A single space is restored here so that INDI, IDNO, NAME and SEX put a space between the
        ' tag and the value.
        str_Ged_Fil = " "
        ' The call order follows the INDI record layout: first the level-0 line, then NAME and
        ' SEX, then the events, then the FAMS/FAMC links.
        Call Gedcom_Indi()
        Call Gedcom_Name()

        Call Gedcom_Birth()
        Call Gedcom_Taufe()

        Call Gedcom_Death()
        Call Gedcom_Buri()
        Call Gedcom_Familie()


    End Sub
    Public Shared Sub Gedcom_Indi()

        ' The ID is placed in the tag field and "INDI" is the data, which gives "0 @I12@ INDI".
        str_Ged_TAG = "0 @I" + dbl_ID.ToString + "@"
        str_Ged_Daten = "INDI"
        Call Ged_Write()

        str_Ged_TAG = "1 IDNO"
        str_Ged_Daten = dbl_ID.ToString
        Call Ged_Write()

    End Sub
    Public Shared Sub Gedcom_Name()

        str_Ged_TAG = "1 NAME"
        ' The slashes mark the birth name (or the name, without one) as the surname: "Anna /Meier/".
        str_Ged_Daten = p_str_Vorname + " /" + If(p_str_GebName = "", p_str_Name, p_str_GebName) + "/"
        Call Ged_Write()

        str_Ged_TAG = "1 SEX"
        str_Ged_Daten = p_str_Geschl
        Call Ged_Write()

    End Sub
    Public Shared Sub Gedcom_Birth()

        ' If every field of the birth is empty, no BIRT line is written at all, not even an empty
        ' one.
        If p_str_GDat_TT = "" And p_str_GDat_MM = "" And p_str_GDat_JJ = "" And p_str_GOrt = "" And p_str_GUrk = "" And p_str_GUrk2 = "" Then
            Exit Sub
        End If

        str_Ged_TAG = "1 BIRT"
        ' BIRT has no value of its own, so the separator space is cleared. The date, place and
        ' source follow as level-2 lines.
        str_Ged_Fil = ""
        Call Ged_Write()

        If p_str_GDat_JJ > "" Then
            Call Gedcom_Datum(p_str_GDat_TT, p_str_GDat_MM, p_str_GDat_JJ)
        End If

        If p_str_GOrt <> "" Then
            str_Ged_TAG = "2 PLAC"
            str_Ged_Daten = p_str_GOrt + ",,,,,"
            Ged_Ort = p_str_GOrt
            Call Gedcom_Ort()
            Call Ged_Write()
            Call Gedcom_Map()
        End If

        If p_str_GUrk <> "" Then
            str_Ged_TAG = "2 SOUR"
            ' The birth source is in slots 1 and 2 of p_str_Quelle, joined by a space when slot 2
            ' is not empty.
            str_Ged_Daten = p_str_Quelle(1)
            If p_str_Quelle(2) <> "" Then
                str_Ged_Daten = str_Ged_Daten + " " + p_str_Quelle(2)
            End If
            Call Ged_Write()
        End If

    End Sub
    Public Shared Sub Gedcom_Taufe()

        ' The note p_str_TBemerk is not part of this test. A christening that has only a note
        ' writes nothing.
        If p_str_Konf = "" And p_str_TDat_TT = "" And p_str_TDat_MM = "" And p_str_TDat_JJ = "" And p_str_TOrt = "" And p_str_TUrk = "" Then
            Exit Sub
        End If

        ' RELI is a level-1 line, so it is written before CHR. If it came after, it would end up
        ' inside the christening block.
        If p_str_Konf <> "" Then
            str_Ged_TAG = "1 RELI"
            str_Ged_Daten = p_str_Konf
            Call Ged_Write()
        End If

        str_Ged_TAG = "1 CHR"
        str_Ged_Fil = ""
        Call Ged_Write()

        If p_str_TDat_JJ <> "" Then
            Call Gedcom_Datum(p_str_TDat_TT, p_str_TDat_MM, p_str_TDat_JJ)
        End If

        If p_str_TBemerk <> "" Then
            str_Ged_TAG = "2 NOTE"
            str_Ged_Daten = p_str_TBemerk
            Call Ged_Write()
        End If

        If p_str_TOrt <> "" Then
            str_Ged_TAG = "2 PLAC"
            str_Ged_Daten = p_str_TOrt + ",,,,,"
            Ged_Ort = p_str_TOrt
            Call Gedcom_Ort()
            Call Ged_Write()
            Call Gedcom_Map()
        End If

        If p_str_TUrk <> "" Then
            str_Ged_TAG = "2 SOUR"
            ' Only source slot 5 is used for the christening. There is no second part as for the
            ' other events.
            str_Ged_Daten = p_str_Quelle(5)
            Call Ged_Write()
        End If

    End Sub
    Public Shared Sub Gedcom_Familie()

        ' FAMS for each marriage of the person, FAMC for the marriage of the parents; @F..@ is the
        ' t04_FK_ID, as in the FAM records.
        Call Person_Read_t04()
        ' Person_Read_t04 fills te_lng_ID from slot 0 up to int_Ehe. Each Person_Read_EheDaten
        ' call then sets dbl_Ehe41, which is the family number written in FAMS.
        For k As Integer = 0 To int_Ehe
            p_int_Ehe41 = te_lng_ID(k)
            Call Person_Read_EheDaten()
            str_Ged_TAG = "1 FAMS"
            str_Ged_Daten = "@F" + dbl_Ehe41.ToString + "@"
            Call Ged_Write()
        Next

        ' The parents' marriage row is looked up by using the father as p_int_ID and the mother as
        ' partner 2. This has to match how Read_NM_DB looks up the FAM records.
        p_int_ID = p_int_Vater
        p_int_Ehe41 = p_int_Mutter
        Call Person_Read_EheDaten()
        ' p_int_ID is set back to the current person at once, because the family loop and the
        ' sibling query read it.
        p_int_ID = dbl_ID
        ' A value of 0 means no parents' marriage was found, so FAMC is left out.
        If dbl_Ehe41 > 0 Then
            str_Ged_TAG = "1 FAMC"
            str_Ged_Daten = "@F" + dbl_Ehe41.ToString + "@"
            Call Ged_Write()
        End If

    End Sub
    ''' <summary>
    ''' For the place names listed, the six-field value replaces the "name,,,,," default. Every
    ''' other place keeps the default value. It must run after str_Ged_Daten is set and before
    ''' Ged_Write.
    ''' </summary>
    Public Shared Sub Gedcom_Ort()

        If Ged_Ort = "Ahlen" Then
            str_Ged_Daten = "Ahlen,59227,Kreis Warendorf,NORDRHEIN-WESTFALEN,DEUTSCHLAND,"
        End If

        If Ged_Ort = "Vorhelm" Then
            str_Ged_Daten = "Ahlen,59227,Kreis Warendorf,NORDRHEIN-WESTFALEN,DEUTSCHLAND,Vorhelm"
        End If

        If Ged_Ort = "Beckum" Then
            str_Ged_Daten = "Beckum,59269,Kreis Warendorf,NORDRHEIN-WESTFALEN,DEUTSCHLAND,"
        End If

        If Ged_Ort = "Harsewinkel" Then
            str_Ged_Daten = "Harsewinkel,33428,Kreis Gütersloh,NORDRHEIN-WESTFALEN,DEUTSCHLAND,"
        End If

        If Ged_Ort = "Altenberge" Then
            str_Ged_Daten = "Altenberge,48341,Kreis Steinfurt,NORDRHEIN-WESTFALEN,DEUTSCHLAND,"
        End If

        If Ged_Ort = "Stromberg" Then
            str_Ged_Daten = "Oelde,59302,Kreis Warendorf,NORDRHEIN-WESTFALEN,DEUTSCHLAND,Stromberg"
        End If

    End Sub
    ''' <summary>
    ''' MAP/LATI/LONG lines are written only for the two places handled here. Every other place gets
    ''' only its PLAC line.
    ''' </summary>
    Public Shared Sub Gedcom_Map()

        If Ged_Ort = "Ahlen" Then
            str_Ged_TAG = "3 MAP"
            Call Ged_Write()
            str_Ged_TAG = "4 LATI"
            str_Ged_Daten = "N51.763380"
            Call Ged_Write()
            str_Ged_TAG = "4 LONG"
            str_Ged_Daten = "E7.888700"
            Call Ged_Write()
        End If

        If Ged_Ort = "Altenberge" Then
            str_Ged_TAG = "3 MAP"
            Call Ged_Write()
            str_Ged_TAG = "4 LATI"
            str_Ged_Daten = "N52.046837"
            Call Ged_Write()
            str_Ged_TAG = "4 LONG"
            str_Ged_Daten = "E7.466989"
            Call Ged_Write()
        End If

    End Sub
    Public Shared Sub Gedcom_Death()

        ' As with the birth, the DEAT line is written only when at least one death field has a
        ' value.
        If p_str_SDat_TT = "" And p_str_SDat_MM = "" And p_str_SDat_JJ = "" And p_str_SOrt = "" And p_str_SUrk = "" And p_str_SUrk2 = "" Then
            Exit Sub
        End If

        str_Ged_TAG = "1 DEAT"
        str_Ged_Fil = ""
        Call Ged_Write()

        If p_str_SDat_JJ <> "" Then
            Call Gedcom_Datum(p_str_SDat_TT, p_str_SDat_MM, p_str_SDat_JJ)
        End If

        If p_str_SOrt <> "" Then
            str_Ged_TAG = "2 PLAC"
            str_Ged_Daten = p_str_SOrt + ",,,,,"
            Ged_Ort = p_str_SOrt
            Call Gedcom_Ort()
            Call Ged_Write()
            Call Gedcom_Map()
        End If

        If p_str_SUrk <> "" Then
            str_Ged_TAG = "2 SOUR"
            ' The death source is in slots 3 and 4 of p_str_Quelle.
            str_Ged_Daten = p_str_Quelle(3)
            If p_str_Quelle(4) <> "" Then
                str_Ged_Daten = str_Ged_Daten + " " + p_str_Quelle(4)
            End If
            Call Ged_Write()
        End If

    End Sub
    Public Shared Sub Gedcom_Buri()

        ' A cause of death by itself is enough to open a BURI block. The CAUS line then ends up
        ' under BURI, not under DEAT.
        If p_str_BDat_TT = "" And p_str_BDat_MM = "" And p_str_BDat_JJ = "" And p_str_BOrt = "" And p_str_BUrk1 = "" And p_str_BUrk2 = "" And p_str_TodUrsache = "" Then
            Exit Sub
        End If

        str_Ged_TAG = "1 BURI"
        str_Ged_Fil = ""
        Call Ged_Write()

        If p_str_BDat_JJ <> "" Then
            Call Gedcom_Datum(p_str_BDat_TT, p_str_BDat_MM, p_str_BDat_JJ)
        End If

        If p_str_BOrt <> "" Then
            str_Ged_TAG = "2 PLAC"
            str_Ged_Daten = p_str_BOrt + ",,,,,"
            Ged_Ort = p_str_BOrt
            Call Gedcom_Ort()
            Call Ged_Write()
            Call Gedcom_Map()
        End If

        If p_str_BUrk1 <> "" Then
            str_Ged_TAG = "2 SOUR"
            ' The burial source is in slots 7 and 8 of p_str_Quelle.
            str_Ged_Daten = p_str_Quelle(7)
            If p_str_Quelle(8) <> "" Then
                str_Ged_Daten = str_Ged_Daten + " " + p_str_Quelle(8)
            End If
            Call Ged_Write()
        End If

        If p_str_TodUrsache <> "" Then
            str_Ged_TAG = "2 CAUS"
            str_Ged_Daten = p_str_TodUrsache
            Call Ged_Write()
        End If

    End Sub
    Public Shared Sub Ged_Write()

        Dim len1 As Integer
        Dim Ged_Dat1 As String
        Dim Ged_Dat2 As String
        Dim Ged_Dat3 As String
        ' The continuation parts start empty, so CONC lines are written only when the value was
        ' actually split.
        Ged_Dat2 = ""
        Ged_Dat3 = ""

        len1 = Len(str_Ged_Daten)

        ' Splits long data into chunks. For a 250-character value, the first 100 go on the tag
        ' line, characters 101–200 on one CONC line, and 201–250 on a second CONC line. Everything
        ' past character 200 goes into a single CONC line, however long it is. CONC lines are one
        ' level below the tag line: "3 CONC" under "2 NOTE".
        If len1 > 200 Then
            Ged_Dat3 = Mid(str_Ged_Daten, 201, len1 - 200)
            str_Ged_Daten = Mid(str_Ged_Daten, 1, 200)
            len1 = Len(str_Ged_Daten)
        End If

        If len1 > 100 Then
            Ged_Dat1 = Mid(str_Ged_Daten, 1, 100)
            Ged_Dat2 = Mid(str_Ged_Daten, 101, len1 - 100)
            str_Ged_Daten = Ged_Dat1
        End If

        'Write NEXT LINE
        str_Ged_Satz = ""
        ' str_Ged_Fil is normally a single space between the tag and the value. Callers set it to
        ' "" for tags that have no value.
        str_Ged_Satz = str_Ged_TAG + str_Ged_Fil + str_Ged_Daten

        ' The file is opened and closed for each line, so each line is on disk before the next
        ' field is prepared.
        Using logfile As System.IO.TextWriter = System.IO.File.AppendText(str_LogFile)
            logfile.WriteLine(str_Ged_Satz)
        End Using

        If Ged_Dat2 <> "" Then
            ' Val reads the leading level number of the tag. For "2 NOTE" it gives 2, so the line
            ' is "3 CONC …". For "0 @I5@" it gives "1 CONC".
            str_Ged_Satz = (Val(str_Ged_TAG) + 1).ToString + " CONC " + Ged_Dat2

            Using logfile As System.IO.TextWriter = IO.File.AppendText(str_LogFile)
                logfile.WriteLine(str_Ged_Satz)
            End Using

        End If

        If Ged_Dat3 <> "" Then
            str_Ged_Satz = (Val(str_Ged_TAG) + 1).ToString + " CONC " + Ged_Dat3

            Using logfile As System.IO.TextWriter = IO.File.AppendText(str_LogFile)
                logfile.WriteLine(str_Ged_Satz)
            End Using

        End If

        ' These fields are reset after every write, so a caller that sets only the tag (as "3 MAP"
        ' does) gets no leftover value from the line before.
        str_Ged_TAG = ""
        str_Ged_Fil = " "
        str_Ged_Daten = ""

    End Sub
    Public Shared Sub Gedcom_Datum(Ged_TT As String, Ged_MM As String, Ged_JJ As String)

        Dim str_Mon As String = ""
        ' Each month has three letters, so month 3 starts at 3*3-2 = 7, which gives "MAR". Month
        ' values outside 1 to 12 leave str_Mon empty, and only the year is written.
        If Val(Ged_MM) >= 1 And Val(Ged_MM) <= 12 Then str_Mon = Mid("JANFEBMARAPRMAYJUNJULAUGSEPOCTNOVDEC", Val(Ged_MM) * 3 - 2, 3)
        ' The day is compared as text, so it has to be two digits: "07" passes, "7" does not. The
        ' result looks like "07 MAR 1850"; without a day (empty or "00") "MAR 1850", without a
        ' month "1850".
        If (Ged_TT >= "00" And Ged_TT < "32") Or Ged_TT = "" Then
            str_Ged_TAG = "2 DATE"
            str_Ged_Daten = Ged_JJ
            If str_Mon <> "" Then str_Ged_Daten = str_Mon + " " + Ged_JJ
            If str_Mon <> "" And Ged_TT > "00" Then str_Ged_Daten = Ged_TT + " " + str_Mon + " " + Ged_JJ
            Call Ged_Write()
            GoTo Ex_Dat
        End If
        ' Day fields that hold a comparison sign instead of a day become qualified years: "<>"
        ' gives ABT, ">" or ">=" give AFT, "<" gives BEF. The month is dropped. Any other day
        ' value writes no DATE line.
        If Ged_TT = "<>" Then
            str_Ged_TAG = "2 DATE"
            str_Ged_Daten = "ABT " + Ged_JJ
            Call Ged_Write()
            GoTo Ex_Dat
        End If
        If Ged_TT = ">=" Or Ged_TT = ">" Then
            str_Ged_TAG = "2 DATE"
            str_Ged_Daten = "AFT " + Ged_JJ
            Call Ged_Write()
            GoTo Ex_Dat
        End If
        If Ged_TT = "<" Then
            str_Ged_TAG = "2 DATE"
            str_Ged_Daten = "BEF " + Ged_JJ
            Call Ged_Write()
            GoTo Ex_Dat
        End If
Ex_Dat:
    End Sub
    Public Shared Sub Open_ExGedCom()
        'GEDCOM file lesen

        int_GedFound = 0
        int_GedAnz = 0
        int_Ged_Tab = 0

        Dim fsin As System.IO.FileStream
        Dim sr As System.IO.StreamReader

        Try
            ' If the file cannot be opened, a message is shown, int_Total_Error is set to 1 and
            ' the routine returns, so callers can check the flag.
            fsin = New System.IO.FileStream(str_DBPfad1, IO.FileMode.Open)
        Catch ioEx As IO.IOException
            MsgBox(ioEx.Message)
            int_Total_Error = 1
            Exit Sub
        End Try

        sr = New System.IO.StreamReader(fsin)

    End Sub
    Public Shared Sub GedCom_Anz()
        ' suche "INDI"
        Dim index As Integer

        ' The test is index > 0, not >= 0. A record line such as "0 @I7@ INDI" has "INDI" after
        ' its reference, so it is counted.
        index = str_Ged.IndexOf("INDI")
        If index > 0 Then
            int_GedAnz = int_GedAnz + 1
        End If
    End Sub
    Public Shared Sub GedCom_Type()
        ' suche "INDI"
        Dim index As Integer

        ' A line that contains both "INDI" and "FAM" is sent to both routines.
        index = str_Ged.IndexOf("INDI")
        If index > 0 Then
            GedCom_ID()
        End If

        index = str_Ged.IndexOf("FAM")
        If index > 0 Then
            GedCom_Fam()
        End If
    End Sub
    Public Shared Sub GedCom_ID()
        'ID einlesen
        Dim index As Integer
        Dim ii As Integer
        Dim iz As Integer
        Dim i1 As Integer
        Dim i2 As Integer

        Dim ix As String

        dbl_GedID = 0
        ii = 0
        iz = 0
        i1 = 0
        i2 = Len(str_Ged)

        index = str_Ged.IndexOf("INDI")
        If index < 1 Then
            Exit Sub
        End If

        ' The scan finds the first '@' and sets iz two characters after it, which skips the letter
        ' after '@'. It then stops at the next '@'. For "0 @I42@ INDI": the first '@' is at 3, so
        ' iz = 5; the next '@' is at 7, so the text is Mid(…, 5, 2) = "42".
        For ii = 1 To i2
            ' This test comes before the one that sets iz, so the '@' that sets iz is not also
            ' taken as the closing '@'.
            If i1 = 0 And iz > 0 Then
                If Mid(str_Ged, ii, 1) = "@" Then
                    i1 = ii
                    Exit For
                End If
            End If
            If iz = 0 Then
                If Mid(str_Ged, ii, 1) = "@" Then
                    iz = ii + 2
                End If
            End If
        Next ii
        ' Ged_ID is filled from slot 1, because int_Ged_Tab is increased before it is used.
        int_Ged_Tab = int_Ged_Tab + 1

        ix = Mid(str_Ged, iz, i1 - iz)
        ' Val reads only the leading digits of the text, and it returns 0 when there are none.
        dbl_GedID = Val(ix)
        Ged_ID(int_Ged_Tab) = dbl_GedID

        int_GedFound = 2

    End Sub

    Public Shared Sub GedCom_Fam()

    End Sub
    Public Shared Sub GedEhe1_ID()

    End Sub
    Public Shared Sub GedEhe2_ID()

    End Sub
    Public Shared Sub Ged_Merk_Clear()
        ' All five event flags are reset together, so flags from one record do not carry over into
        ' the next one.
        int_GdMerk_Birt = 0  '0 = nicht vorhanden, 1 = einzulesen, 2 = eingelesen
        int_GdMerk_Buri = 0
        int_GdMerk_Chr = 0
        int_GdMerk_Deat = 0
        int_GdMerk_Reli = 0
    End Sub

End Class
