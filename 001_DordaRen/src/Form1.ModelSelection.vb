' When the user picks a phone model in ComboBox1, this handler rebuilds everything on the form
' that depends on the model. It first carries the region chosen in frmLang.ListBox1 over to
' ComboBox2 by matching text prefixes. Then it refills that list with the region and language set
' for the model's family and swaps the product picture. Next it refills ComboBox2 with region
' names spelled for that family: hyphens for the 3150/3210 collections, underscores for the
' 2020/5230/Other collections. The family is decided only by membership in the model collections,
' and the two family blocks run in sequence, so the later one overwrites whatever the earlier one
' set. Every path calls LoadCDAList, some also call a region-code step, and all end in
' DoSearchCDAlist.
Imports System.Windows.Forms
Imports System.Security.Permissions


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every index change of ComboBox1, including changes made from code. If a model is in
    ''' none of the collections, both region lists end up empty and only the picture can change.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        log("Model selected: " & ComboBox1.Text)
        Try
            ' The prefix tests run in order with no early exit, so a later match overwrites an
            ' earlier one. For "AMERICA_1 - American English, ..." the AMERICA test sets "AMERICA"
            ' first, and the AMERICA_1 test further down then sets "AMERICA_1". If nothing is
            ' selected, SelectedItem is Nothing and ToString throws. The empty Catch then skips
            ' every remaining test and leaves ComboBox2.Text unchanged.
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("ADRIATIC") Then ComboBox2.Text = ("ADRIATIC")
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("AMERICA") Then ComboBox2.Text = ("AMERICA")
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("APAC-ANZ") Then ComboBox2.Text = ("APAC-ANZ")
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("BALTIC") Then ComboBox2.Text = ("BALTIC")
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("C-ASIA") Then ComboBox2.Text = ("C-ASIA")
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("CENTRAL-EUROPE") Then ComboBox2.Text = ("CENTRAL-EUROPE")
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("HONG-KONG") Then ComboBox2.Text = ("HONG-KONG")
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("ISRAEL") Then ComboBox2.Text = ("ISRAEL")
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("JAMAICA") Then ComboBox2.Text = ("JAMAICA")
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("NORDIC") Then ComboBox2.Text = ("NORDIC")
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("RUSSIA") Then ComboBox2.Text = ("RUSSIA")
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("S-ASIA-LEVAN") Then ComboBox2.Text = ("S-ASIA-LEVAN")
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("S-CENTR-AFR") Then ComboBox2.Text = ("S-CENTR-AFR")
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("S-E-EUROPE") Then ComboBox2.Text = ("S-E-EUROPE")
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("S-E-EUROPE") Then ComboBox2.Text = ("S-E-EUROPE")
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("TAIWAN") Then ComboBox2.Text = ("TAIWAN")
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("WESTERN-EUROPE") Then ComboBox2.Text = ("WESTERN-EUROPE")

            'NEW LOGIC - FOR OLDER CDALIST.... 2010 AND 2020
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("AMERICA_1") Then ComboBox2.Text = ("AMERICA_1")
            ' Like AMERICA_1, this test replaces the plain "AMERICA" value set earlier, because
            ' both spellings begin with "AMERICA".
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("AMERICA_2") Then ComboBox2.Text = ("AMERICA_2")
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("ANZ") Then ComboBox2.Text = ("ANZ")
            ' This guard is needed because "APAC-ANZ - ..." also starts with "APAC". Without it,
            ' an item from the 3150/3210 list would end as "APAC" instead of keeping "APAC-ANZ".
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("APAC") AndAlso Not frmLang.ListBox1.SelectedItem.ToString.StartsWith("APAC-ANZ") Then ComboBox2.Text = ("APAC")
            ' BALTIC, RUSSIA and TAIWAN are spelled the same in both families, so their repeated
            ' tests give the same value whichever list the item came from.
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("BALTIC") Then ComboBox2.Text = ("BALTIC")
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("C_ASIA") Then ComboBox2.Text = ("C_ASIA")
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("CENT_EUROPE") Then ComboBox2.Text = ("CENT_EUROPE")

            ' Underscored names from the 2020/5230 list are tested here. None of these prefixes is
            ' the start of a hyphenated name, so they cannot overwrite a value from the first
            ' group by accident.
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("CHINA") Then ComboBox2.Text = ("CHINA")
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("EUROPE_1") Then ComboBox2.Text = ("EUROPE_1")
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("EUROPE_2") Then ComboBox2.Text = ("EUROPE_2")
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("EUROPE_3") Then ComboBox2.Text = ("EUROPE_3")
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("EUROPE_4") Then ComboBox2.Text = ("EUROPE_4")
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("EUROPE_5") Then ComboBox2.Text = ("EUROPE_5")
            ' FRANCE has a test only in this second group. It still catches the 3150/3210 entry
            ' "FRANCE - English, French", because both families use the same leading text.
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("FRANCE") Then ComboBox2.Text = ("FRANCE")
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("HONG_KONG") Then ComboBox2.Text = ("HONG_KONG")
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("INDIA") Then ComboBox2.Text = ("INDIA")
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("M_EAST_N_AFR") Then ComboBox2.Text = ("M_EAST_N_AFR")
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("MEDITERR") Then ComboBox2.Text = ("MEDITERR")
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("RUSSIA") Then ComboBox2.Text = ("RUSSIA")
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("S_ASIA_LEVAN") Then ComboBox2.Text = ("S_ASIA_LEVAN")
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("S_E_EUROPE") Then ComboBox2.Text = ("S_E_EUROPE")
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("TAIWAN") Then ComboBox2.Text = ("TAIWAN")
            If frmLang.ListBox1.SelectedItem.ToString.StartsWith("THAI") Then ComboBox2.Text = ("THAI")

        Catch ex As Exception
            'nothing.
        End Try

        ' The carry-over above must run before this Clear, because it reads the old selection,
        ' which is lost once Items is emptied. A model in neither family group leaves the list
        ' empty.
        frmLang.ListBox1.Items.Clear()
        'IF OLD MODELS - 3150 / 3210
        If DB3150models.Contains(ComboBox1.Text) Or DB3210models.Contains(ComboBox1.Text) Then
            ' Each entry is "REGION - languages". The text before " - " is what the prefix tests
            ' above read on the next model change, so renaming a region here needs a matching
            ' StartsWith test there.
            frmLang.ListBox1.Items.Add("ADRIATIC - Albanian, Bulgarian, Croatian, English, French, German, Greek, Italian, Romanian, Russian")
            frmLang.ListBox1.Items.Add("AMERICA - American English, Brazilian Portuguese, Canadian French, Dutch, French, Latin American Spanish, Spanish")
            frmLang.ListBox1.Items.Add("APAC-ANZ - Chinese Simplified, Dutch, English, French, German, Indonesian-Bahasar, Malay, Philippine-Tagalog, Thai, Vietnamese")
            frmLang.ListBox1.Items.Add("BALTIC - English, Estonian, Latvian, Lithuanian, Russian")
            frmLang.ListBox1.Items.Add("C-ASIA - Arabic, English, Persian-Farsi, Russian, Turkish, Ukrainian")
            frmLang.ListBox1.Items.Add("CENTRAL-EUROPE - Croatian, Czech, English, German, Hungarian, Polish, Serbian, Slovak, Slovenian")
            frmLang.ListBox1.Items.Add("FRANCE - English, French")
            frmLang.ListBox1.Items.Add("HONG-KONG - Chinese Traditional Hong Kong, English")
            frmLang.ListBox1.Items.Add("ISRAEL - English, Hebrew, Russian")
            frmLang.ListBox1.Items.Add("NORDIC - Albanian, Arabic, Croatian, Danish, English, Finnish, Icelandic, Norwegian, Swedish, Turkish")
            frmLang.ListBox1.Items.Add("RUSSIA - English, Russian")
            frmLang.ListBox1.Items.Add("S-ASIA-LEVAN - English, Filipino, French, Hebrew, Hindi, Persian-Farsi, Russian")
            frmLang.ListBox1.Items.Add("S-CENTR-AFR - Dutch, English, German, Persian-Farsi, Portuguese, Sesotho, Zulu")
            frmLang.ListBox1.Items.Add("S-E-EUROPE - Albanian, Bulgarian, Croatian, English, Greek, Hungarian, Macedonian, Romanian, Russian, Serbian")
            frmLang.ListBox1.Items.Add("TAIWAN - Chinese Traditional Taiwan, English")
            frmLang.ListBox1.Items.Add("WESTERN-EUROPE - Dutch, English, French, Polish, Portuguese, Spanish, Turkish")
        End If
        ' END OF OLDER CDALISTS

        'IF 2020/5230 MODELS
        If DB2020models.Contains(ComboBox1.Text) Or PNX5230models.Contains(ComboBox1.Text) Then
            ' This is the 2020/5230 family's set, with underscored region names and different
            ' language groupings. If a model were in both family groups, these items would be
            ' appended after the 3150/3210 ones rather than replace them.
            frmLang.ListBox1.Items.Add("AMERICA_1 - American English, Canadian French, Latin American Spanish")
            frmLang.ListBox1.Items.Add("AMERICA_2 - American English, Brazilian Portuguese, Latin American Spanish")
            frmLang.ListBox1.Items.Add("ANZ - Chinese Simplified, Dutch, English, French, German")
            frmLang.ListBox1.Items.Add("APAC - Chinese Simplified, English, Indonesian-Bahasar, Malay, Philippine-Tagalog, Vietnamese")
            frmLang.ListBox1.Items.Add("BALTIC - English, Estonian, Latvian, Lithuanian, Russian")
            frmLang.ListBox1.Items.Add("C_ASIA - Arabic, English, Russian, Turkish, Ukrainian")
            frmLang.ListBox1.Items.Add("CENT_EUROPE - Czech, English, Hungarian, Polish, Slovakian")
            frmLang.ListBox1.Items.Add("CHINA - Chinese Simplified, English")
            frmLang.ListBox1.Items.Add("EUROPE_1 - English, French, Portuguese, Spanish")
            frmLang.ListBox1.Items.Add("EUROPE_2 - English, French, German, Sesotho, Turkish, Zulu")
            frmLang.ListBox1.Items.Add("EUROPE_3 - Danish, Dutch, English, French, German")
            frmLang.ListBox1.Items.Add("EUROPE_4 - Danish, English, Finnish, Icelandic, Norwegian, Swedish")
            frmLang.ListBox1.Items.Add("EUROPE_5 - English, French, German, Italian")
            frmLang.ListBox1.Items.Add("FRANCE - American English, French")
            frmLang.ListBox1.Items.Add("HONG_KONG - Chinese Traditional Hong Kong, English")
            frmLang.ListBox1.Items.Add("INDIA - Arabic, English, French, Hindi, Persian-Farsi, Russian")
            frmLang.ListBox1.Items.Add("M_EAST_N_AFR - Arabic, English, French, Persian-Farsi")
            frmLang.ListBox1.Items.Add("MEDITERR - Albanian, Bulgarian, English, Greek, Macedonian, Romanian")
            frmLang.ListBox1.Items.Add("RUSSIA - English, Russian")
            frmLang.ListBox1.Items.Add("S_ASIA_LEVAN - Arabic, English, French, Hebrew, Persian-Farsi, Russian")
            frmLang.ListBox1.Items.Add("S_E_EUROPE - Albanian, Croatian, English, Hungarian, Serbian, Slovenian")
            frmLang.ListBox1.Items.Add("TAIWAN - Chinese Traditional Taiwan, English")
            frmLang.ListBox1.Items.Add("THAI - English, Thai")
        End If
        ' END OF NEWER LANGUAGES

        Select Case ComboBox1.Text 'select picture of phone
            ' The match is on the exact text of ComboBox1. A model with no Case here assigns
            ' nothing, so the previous picture stays on screen.
            Case "C510"
                PictureBox1.Image = My.Resources.c510
            Case "C702"
                PictureBox1.Image = My.Resources.c702
            Case "C901"
                PictureBox1.Image = My.Resources.c901
            Case "C902"
                PictureBox1.Image = My.Resources.c902
            Case "C903"
                PictureBox1.Image = My.Resources.c903
            Case "C905"
                PictureBox1.Image = My.Resources.c905
            Case "D750"
                PictureBox1.Image = My.Resources.d750
            Case "G502"
                PictureBox1.Image = My.Resources.g502
            Case "G705"
                PictureBox1.Image = My.Resources.g705
            Case "J300"
                PictureBox1.Image = My.Resources.j300
            Case "K300"
                PictureBox1.Image = My.Resources.k300
            Case "K310"
                PictureBox1.Image = My.Resources.k310
            Case "K320"
                PictureBox1.Image = My.Resources.k320
            Case "K500"
                PictureBox1.Image = My.Resources.k500
            Case "K510"
                PictureBox1.Image = My.Resources.k510
            Case "K530"
                PictureBox1.Image = My.Resources.k530
            Case "K550"
                PictureBox1.Image = My.Resources.k550
            Case "K610"
                PictureBox1.Image = My.Resources.k610
            Case "K618"
                PictureBox1.Image = My.Resources.k618
            Case "K630"
                PictureBox1.Image = My.Resources.k630
            Case "K660"
                PictureBox1.Image = My.Resources.k660
            Case "K700"
                PictureBox1.Image = My.Resources.k700
            Case "K750"
                PictureBox1.Image = My.Resources.k750
            Case "K770"
                PictureBox1.Image = My.Resources.k770
            Case "K790"
                PictureBox1.Image = My.Resources.k790
            Case "K800"
                PictureBox1.Image = My.Resources.k800
            Case "K810"
                PictureBox1.Image = My.Resources.k810
            Case "K850"
                PictureBox1.Image = My.Resources.k850
            Case "S500"
                PictureBox1.Image = My.Resources.s500
            Case "S700"
                PictureBox1.Image = My.Resources.s700
            Case "T650"
                PictureBox1.Image = My.Resources.t650
            Case "T700"
                PictureBox1.Image = My.Resources.t700
            Case "T707"
                PictureBox1.Image = My.Resources.t707
            Case "TM506"
                PictureBox1.Image = My.Resources.tm506
            Case "V630"
                PictureBox1.Image = My.Resources.v630
            Case "V640"
                PictureBox1.Image = My.Resources.v640
            Case "W200"
                PictureBox1.Image = My.Resources.w200
            Case "W300"
                PictureBox1.Image = My.Resources.w300
            Case "W350"
                PictureBox1.Image = My.Resources.w350
            Case "W380"
                PictureBox1.Image = My.Resources.w380
            Case "W508"
                PictureBox1.Image = My.Resources.w508
            Case "W518"
                ' W518 reuses the w508 resource rather than one of its own.
                PictureBox1.Image = My.Resources.w508
            Case "W550"
                PictureBox1.Image = My.Resources.w550
            Case "W580"
                PictureBox1.Image = My.Resources.w580
            Case "W595"
                PictureBox1.Image = My.Resources.w595
            Case "W600"
                PictureBox1.Image = My.Resources.w600
            Case "W610"
                PictureBox1.Image = My.Resources.w610
            Case "W660"
                PictureBox1.Image = My.Resources.w660
            Case "W700"
                PictureBox1.Image = My.Resources.w700
            Case "W705"
                PictureBox1.Image = My.Resources.w705
            Case "W710"
                PictureBox1.Image = My.Resources.w710
            Case "W715"
                PictureBox1.Image = My.Resources.w715
            Case "W760"
                PictureBox1.Image = My.Resources.w760
            Case "W800"
                PictureBox1.Image = My.Resources.w800
            Case "W810"
                PictureBox1.Image = My.Resources.w810
            Case "W830"
                PictureBox1.Image = My.Resources.w830
            Case "W850"
                PictureBox1.Image = My.Resources.w850
            Case "W880"
                PictureBox1.Image = My.Resources.w880
            Case "W890"
                PictureBox1.Image = My.Resources.w890
            Case "W902"
                PictureBox1.Image = My.Resources.w902
            Case "W910"
                PictureBox1.Image = My.Resources.w910
            Case "W980"
                PictureBox1.Image = My.Resources.w980
            Case "W995"
                PictureBox1.Image = My.Resources.w995
            Case "Z310"
                PictureBox1.Image = My.Resources.z310
            Case "Z520"
                PictureBox1.Image = My.Resources.z520
            Case "Z525"
                PictureBox1.Image = My.Resources.z525
            Case "Z530"
                PictureBox1.Image = My.Resources.z530
            Case "Z550"
                PictureBox1.Image = My.Resources.z550
            Case "Z555"
                PictureBox1.Image = My.Resources.z555
            Case "Z610"
                PictureBox1.Image = My.Resources.z610
            Case "Z710"
                PictureBox1.Image = My.Resources.z710
            Case "Z750"
                PictureBox1.Image = My.Resources.z750
            Case "Z770"
                PictureBox1.Image = My.Resources.z770
            Case "Z780"
                PictureBox1.Image = My.Resources.z780
            ' "Other" is matched as a literal model name and shows the generic picture.
            Case "Other"
                PictureBox1.Image = My.Resources.other
            Case "F305"
                PictureBox1.Image = My.Resources.f305
            Case "W205"
                PictureBox1.Image = My.Resources.w205
            Case "W302"
                PictureBox1.Image = My.Resources.w302
            Case "W395"
                PictureBox1.Image = My.Resources.w395
            Case "S302"
                PictureBox1.Image = My.Resources.s302
            Case "S312"
                PictureBox1.Image = My.Resources.s312
        End Select


        ' SELECT CDA LIST
        ComboBox2.Items.Clear()
        ' For the 3150/3210 family, CDAOther is hidden and the CDA fields and revision are blanked
        ' before ComboBox2 is refilled. The old CDA values therefore never carry over to the new
        ' model.
        If DB3150models.Contains(ComboBox1.Text) Or DB3210models.Contains(ComboBox1.Text) Then 'added /french languages
            CDAOther.Visible = False
            ComboBox2.Text = ""
            CDA1.Text = ""
            CDA2.Text = ""
            CDAOther.Text = ""
            RevisionN.Text = ""
            ComboBox2.Items.Clear()
            ' The leading blank item gives the user an empty choice at the top of the list.
            ComboBox2.Items.Add("")
            ComboBox2.Items.Add("ADRIATIC")
            ComboBox2.Items.Add("AMERICA")
            ComboBox2.Items.Add("APAC-ANZ")
            ComboBox2.Items.Add("BALTIC")
            ComboBox2.Items.Add("C-ASIA")
            ComboBox2.Items.Add("CENTRAL-EUROPE")
            ComboBox2.Items.Add("FRANCE")
            ComboBox2.Items.Add("HONG-KONG")
            ComboBox2.Items.Add("ISRAEL")
            ComboBox2.Items.Add("JAMAICA")
            ComboBox2.Items.Add("NORDIC")
            ComboBox2.Items.Add("RUSSIA")
            ComboBox2.Items.Add("S-ASIA-LEVAN")
            ComboBox2.Items.Add("S-CENTR-AFR")
            ComboBox2.Items.Add("S-E-EUROPE")
            ComboBox2.Items.Add("TAIWAN")
            ComboBox2.Items.Add("WESTERN-EUROPE")
            ' LoadCDAList runs after ComboBox2 has been refilled, and RegionCode runs after that.
            ' Only this family calls RegionCode.
            LoadCDAList()
            RegionCode()
        Else
            ' Every other model gets the same blanking and an empty ComboBox2. For
            ' 2010/2012/2020/5230/Other models the block below may refill it.
            ComboBox2.Text = ""
            CDA1.Text = ""
            CDA2.Text = ""
            CDAOther.Text = ""
            RevisionN.Text = ""
            ComboBox2.Items.Clear()
            LoadCDAList() 'If 50xx then filter not required
        End If


        ' PERFORM ON MODEL SELECTION CHANGE  - 2010/2020 SOFTWARE/CDALIST CHECK
        'NEWER MODELS ONLY...
        If DB2010models.Contains(ComboBox1.Text) Or DB2012models.Contains(ComboBox1.Text) Or DB2020models.Contains(ComboBox1.Text) Or PNX5230models.Contains(ComboBox1.Text) Or Othermodels.Contains(ComboBox1.Text) Then
            ' CDAOther is shown again for these families. Because this block runs after the
            ' 3150/3210 branch, its settings win for a model listed in both.
            CDAOther.Visible = True
            ' FOR 2020 full set of CDALISTS have different names from software versions hence 2.3. 
            If DB2020models.Contains(ComboBox1.Text) Or PNX5230models.Contains(ComboBox1.Text) Or Othermodels.Contains(ComboBox1.Text) Then
                ' The fields are blanked again before the underscored names are added. This list
                ' is built independently of whatever the earlier branch left in ComboBox2.
                ComboBox2.Text = ""
                CDA1.Text = ""
                CDA2.Text = ""
                CDAOther.Text = ""
                RevisionN.Text = ""
                ComboBox2.Items.Clear()
                ComboBox2.Items.Add("")
                ComboBox2.Items.Add("AMERICA_1")
                ' The names with a trailing underscore are separate entries from AMERICA_1 and the
                ' others. No prefix test in the carry-over ever produces them, so the user must
                ' pick them by hand.
                ComboBox2.Items.Add("AMERICA_1_")
                ComboBox2.Items.Add("AMERICA_2")
                ComboBox2.Items.Add("AMERICA_2_")
                ComboBox2.Items.Add("ANZ")
                ComboBox2.Items.Add("APAC")
                ComboBox2.Items.Add("BALTIC")
                ComboBox2.Items.Add("C_ASIA")
                ComboBox2.Items.Add("CENT_EUROPE")
                ComboBox2.Items.Add("CHINA")
                ComboBox2.Items.Add("EUROPE_1")
                ComboBox2.Items.Add("EUROPE_2")
                ComboBox2.Items.Add("EUROPE_3")
                ComboBox2.Items.Add("EUROPE_4")
                ComboBox2.Items.Add("EUROPE_5")
                ComboBox2.Items.Add("FRANCE")
                ComboBox2.Items.Add("HONG_KONG")
                ComboBox2.Items.Add("INDIA")
                ComboBox2.Items.Add("M_EAST_N_AFR")
                ComboBox2.Items.Add("M_EAST_N_AFR_")
                ComboBox2.Items.Add("MEDITERR")
                ComboBox2.Items.Add("RUSSIA")
                ComboBox2.Items.Add("S_ASIA_LEVAN")
                ComboBox2.Items.Add("S_ASIA_LEVAN_")
                ComboBox2.Items.Add("S_E_EUROPE")
                ComboBox2.Items.Add("TAIWAN")
                ComboBox2.Items.Add("THAI")
                ' For these families LoadCDAList runs a second time, this time after ComboBox2
                ' holds the underscored names. RegionCodeOlderModels then runs in place of
                ' RegionCode.
                LoadCDAList()
                ' CODE FOR CDA 2010/2020 models.. to update files on transfer.
                RegionCodeOlderModels()
            Else
                ' This branch is reached by models in the 2010 or 2012 collections that are not in
                ' 2020/5230/Other. They keep CDAOther visible, have their fields blanked, and get
                ' an empty ComboBox2 before LoadCDAList runs again.
                ComboBox2.Text = ""
                CDA1.Text = ""
                CDA2.Text = ""
                CDAOther.Text = ""
                RevisionN.Text = ""
                ComboBox2.Items.Clear()
                LoadCDAList() 'If 50xx then filter not required
            End If
        End If

        ' This call runs for every model, whatever its family, after all lists and fields have
        ' been reset, so the search sees the state for the newly selected model.
        DoSearchCDAlist() 'added to search list after model change
    End Sub

End Class
