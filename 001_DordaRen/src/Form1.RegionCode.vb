Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills CDA1, CDA2 and RevisionN from the region in ComboBox2 and the model in ComboBox1. The
    ''' two combo boxes are only read here. The result is delivered through the three text boxes,
    ''' not through the returned value.
    ''' </summary>
    Public Function RegionCode() As String

        ' An empty region matches none of the blocks below, so without this reset the boxes would
        ' keep the code from the previous selection. A non-empty region, or a model in neither
        ' list, falls through every block and leaves the boxes unchanged, still showing earlier
        ' values.
        If ComboBox2.Text = "" Then
            ' All three boxes are blanked together, so the form never shows a CDA1 from one
            ' selection beside a CDA2 from another. With ComboBox2 empty and ComboBox1 set to
            ' "K850", the boxes are cleared here. Every block below then fails its region test and
            ' AndAlso skips its model list, so the boxes stay empty when the function returns.
            CDA1.Text = ""
            CDA2.Text = ""
            RevisionN.Text = ""
        End If

        ' These are separate If statements, not ElseIf, so every block is tested. The outcome does
        ' not depend on block order only because the two model lists share no entry and each
        ' region appears once per list. A model added to both lists would take the code of the
        ' block later in the file. Region and model names must match the combo box text exactly as
        ' written here. AndAlso skips the model comparisons when the region differs, while the Or
        ' chain inside evaluates all of its terms.
        If ComboBox2.Text = "ADRIATIC" AndAlso (ComboBox1.Text = "C702" Or ComboBox1.Text = "C902" Or ComboBox1.Text = "G502" Or ComboBox1.Text = "K630" Or ComboBox1.Text = "K660" Or ComboBox1.Text = "K850" Or ComboBox1.Text = "T700" Or ComboBox1.Text = "TM506" Or ComboBox1.Text = "W595" Or ComboBox1.Text = "W760" Or ComboBox1.Text = "W890" Or ComboBox1.Text = "W902" Or ComboBox1.Text = "W910" Or ComboBox1.Text = "W980" Or ComboBox1.Text = "Z750" Or ComboBox1.Text = "Z770" Or ComboBox1.Text = "Z780") Then
            ' Codes are kept as four-character strings so leading zeros, as in "0083", survive. In
            ' this first model group CDA1 is "1201" for most regions, "1200" for BALTIC and "1203"
            ' for ISRAEL, JAMAICA and RUSSIA. RevisionN is "6" in every block that sets a code.
            CDA1.Text = "1201"
            ' Each of the seventeen regions in this group has its own CDA2, and none of these
            ' values appears in the second group. So the CDA1 and CDA2 pair left in the boxes
            ' shows which block ran.
            CDA2.Text = "0083"
            ' Every block that matches writes all three boxes. A block that set only some of them
            ' would leave the rest showing the previous selection, because for a non-empty region
            ' the only other place that writes them is the S-ASIA-LEVAN block of the second group.
            RevisionN.Text = "6"
        End If

        ' Traced for region "AMERICA" and model "W760": the ADRIATIC block fails its region test,
        ' and this block matches and writes 1201, 0095 and 6. Every later block fails either the
        ' region test or the model test, so those values stand when the function returns.
        If ComboBox2.Text = "AMERICA" AndAlso (ComboBox1.Text = "C702" Or ComboBox1.Text = "C902" Or ComboBox1.Text = "G502" Or ComboBox1.Text = "K630" Or ComboBox1.Text = "K660" Or ComboBox1.Text = "K850" Or ComboBox1.Text = "T700" Or ComboBox1.Text = "TM506" Or ComboBox1.Text = "W595" Or ComboBox1.Text = "W760" Or ComboBox1.Text = "W890" Or ComboBox1.Text = "W902" Or ComboBox1.Text = "W910" Or ComboBox1.Text = "W980" Or ComboBox1.Text = "Z750" Or ComboBox1.Text = "Z770" Or ComboBox1.Text = "Z780") Then
            CDA1.Text = "1201"
            CDA2.Text = "0095"
            RevisionN.Text = "6"
        End If

        ' The region text includes the hyphen, so "APAC-ANZ" matches but "APAC ANZ" falls through
        ' every block and leaves the boxes as they were.
        If ComboBox2.Text = "APAC-ANZ" AndAlso (ComboBox1.Text = "C702" Or ComboBox1.Text = "C902" Or ComboBox1.Text = "G502" Or ComboBox1.Text = "K630" Or ComboBox1.Text = "K660" Or ComboBox1.Text = "K850" Or ComboBox1.Text = "T700" Or ComboBox1.Text = "TM506" Or ComboBox1.Text = "W595" Or ComboBox1.Text = "W760" Or ComboBox1.Text = "W890" Or ComboBox1.Text = "W902" Or ComboBox1.Text = "W910" Or ComboBox1.Text = "W980" Or ComboBox1.Text = "Z750" Or ComboBox1.Text = "Z770" Or ComboBox1.Text = "Z780") Then
            CDA1.Text = "1201"
            CDA2.Text = "0176"
            RevisionN.Text = "6"
        End If

        ' BALTIC is one of four regions in this group whose CDA1 is not "1201". A neighbouring
        ' block copied as a template therefore needs its CDA1 checked as well as its CDA2.
        If ComboBox2.Text = "BALTIC" AndAlso (ComboBox1.Text = "C702" Or ComboBox1.Text = "C902" Or ComboBox1.Text = "G502" Or ComboBox1.Text = "K630" Or ComboBox1.Text = "K660" Or ComboBox1.Text = "K850" Or ComboBox1.Text = "T700" Or ComboBox1.Text = "TM506" Or ComboBox1.Text = "W595" Or ComboBox1.Text = "W760" Or ComboBox1.Text = "W890" Or ComboBox1.Text = "W902" Or ComboBox1.Text = "W910" Or ComboBox1.Text = "W980" Or ComboBox1.Text = "Z750" Or ComboBox1.Text = "Z770" Or ComboBox1.Text = "Z780") Then
            CDA1.Text = "1200"
            CDA2.Text = "9951"
            RevisionN.Text = "6"
        End If

        ' The model list is the same in all seventeen blocks of this group, and only the region
        ' literal and the three assigned values change from block to block. A model therefore
        ' belongs to a group as a whole, never to a single region.
        If ComboBox2.Text = "C-ASIA" AndAlso (ComboBox1.Text = "C702" Or ComboBox1.Text = "C902" Or ComboBox1.Text = "G502" Or ComboBox1.Text = "K630" Or ComboBox1.Text = "K660" Or ComboBox1.Text = "K850" Or ComboBox1.Text = "T700" Or ComboBox1.Text = "TM506" Or ComboBox1.Text = "W595" Or ComboBox1.Text = "W760" Or ComboBox1.Text = "W890" Or ComboBox1.Text = "W902" Or ComboBox1.Text = "W910" Or ComboBox1.Text = "W980" Or ComboBox1.Text = "Z750" Or ComboBox1.Text = "Z770" Or ComboBox1.Text = "Z780") Then
            CDA1.Text = "1201"
            CDA2.Text = "0110"
            RevisionN.Text = "6"
        End If

        ' With the default Option Compare Binary these comparisons are case-sensitive, so
        ' "Central-Europe" does not match this block. An Option Compare Text setting for the file
        ' or project would make it match.
        If ComboBox2.Text = "CENTRAL-EUROPE" AndAlso (ComboBox1.Text = "C702" Or ComboBox1.Text = "C902" Or ComboBox1.Text = "G502" Or ComboBox1.Text = "K630" Or ComboBox1.Text = "K660" Or ComboBox1.Text = "K850" Or ComboBox1.Text = "T700" Or ComboBox1.Text = "TM506" Or ComboBox1.Text = "W595" Or ComboBox1.Text = "W760" Or ComboBox1.Text = "W890" Or ComboBox1.Text = "W902" Or ComboBox1.Text = "W910" Or ComboBox1.Text = "W980" Or ComboBox1.Text = "Z750" Or ComboBox1.Text = "Z770" Or ComboBox1.Text = "Z780") Then
            CDA1.Text = "1201"
            CDA2.Text = "0116"
            RevisionN.Text = "6"
        End If

        ' A model from the second list, such as "W995" with region "FRANCE", fails this block on
        ' the model test. The FRANCE block of the second group handles it and writes 1209, 4786
        ' and 6 instead.
        If ComboBox2.Text = "FRANCE" AndAlso (ComboBox1.Text = "C702" Or ComboBox1.Text = "C902" Or ComboBox1.Text = "G502" Or ComboBox1.Text = "K630" Or ComboBox1.Text = "K660" Or ComboBox1.Text = "K850" Or ComboBox1.Text = "T700" Or ComboBox1.Text = "TM506" Or ComboBox1.Text = "W595" Or ComboBox1.Text = "W760" Or ComboBox1.Text = "W890" Or ComboBox1.Text = "W902" Or ComboBox1.Text = "W910" Or ComboBox1.Text = "W980" Or ComboBox1.Text = "Z750" Or ComboBox1.Text = "Z770" Or ComboBox1.Text = "Z780") Then
            CDA1.Text = "1201"
            CDA2.Text = "0122"
            RevisionN.Text = "6"
        End If

        ' Region and model are read again from the combo boxes in every condition, since the
        ' function takes no parameters and keeps no local copy of either text. It relies on
        ' neither control changing while it runs.
        If ComboBox2.Text = "HONG-KONG" AndAlso (ComboBox1.Text = "C702" Or ComboBox1.Text = "C902" Or ComboBox1.Text = "G502" Or ComboBox1.Text = "K630" Or ComboBox1.Text = "K660" Or ComboBox1.Text = "K850" Or ComboBox1.Text = "T700" Or ComboBox1.Text = "TM506" Or ComboBox1.Text = "W595" Or ComboBox1.Text = "W760" Or ComboBox1.Text = "W890" Or ComboBox1.Text = "W902" Or ComboBox1.Text = "W910" Or ComboBox1.Text = "W980" Or ComboBox1.Text = "Z750" Or ComboBox1.Text = "Z770" Or ComboBox1.Text = "Z780") Then
            CDA1.Text = "1201"
            CDA2.Text = "0065"
            RevisionN.Text = "6"
        End If

        ' ISRAEL gets CDA1 "1203" here but "1209" in the second group. The same region can
        ' therefore show two different CDA1 values, depending only on which list the selected
        ' model is in.
        If ComboBox2.Text = "ISRAEL" AndAlso (ComboBox1.Text = "C702" Or ComboBox1.Text = "C902" Or ComboBox1.Text = "G502" Or ComboBox1.Text = "K630" Or ComboBox1.Text = "K660" Or ComboBox1.Text = "K850" Or ComboBox1.Text = "T700" Or ComboBox1.Text = "TM506" Or ComboBox1.Text = "W595" Or ComboBox1.Text = "W760" Or ComboBox1.Text = "W890" Or ComboBox1.Text = "W902" Or ComboBox1.Text = "W910" Or ComboBox1.Text = "W980" Or ComboBox1.Text = "Z750" Or ComboBox1.Text = "Z770" Or ComboBox1.Text = "Z780") Then
            CDA1.Text = "1203"
            CDA2.Text = "1404"
            RevisionN.Text = "6"
        End If

        ' A model found in neither list, for example "X000" with region "JAMAICA", fails this
        ' block and the JAMAICA block of the second group. The boxes then keep whatever they held
        ' before the call.
        If ComboBox2.Text = "JAMAICA" AndAlso (ComboBox1.Text = "C702" Or ComboBox1.Text = "C902" Or ComboBox1.Text = "G502" Or ComboBox1.Text = "K630" Or ComboBox1.Text = "K660" Or ComboBox1.Text = "K850" Or ComboBox1.Text = "T700" Or ComboBox1.Text = "TM506" Or ComboBox1.Text = "W595" Or ComboBox1.Text = "W760" Or ComboBox1.Text = "W890" Or ComboBox1.Text = "W902" Or ComboBox1.Text = "W910" Or ComboBox1.Text = "W980" Or ComboBox1.Text = "Z750" Or ComboBox1.Text = "Z770" Or ComboBox1.Text = "Z780") Then
            CDA1.Text = "1203"
            CDA2.Text = "1376"
            RevisionN.Text = "6"
        End If

        ' No ElseIf chain stops the tests, so every call makes the empty check plus thirty-four
        ' region comparisons. A listed region matches on region in exactly two blocks, adding 17
        ' and then 11 model comparisons: 1 + 34 + 28 = 63 comparisons in all.
        If ComboBox2.Text = "NORDIC" AndAlso (ComboBox1.Text = "C702" Or ComboBox1.Text = "C902" Or ComboBox1.Text = "G502" Or ComboBox1.Text = "K630" Or ComboBox1.Text = "K660" Or ComboBox1.Text = "K850" Or ComboBox1.Text = "T700" Or ComboBox1.Text = "TM506" Or ComboBox1.Text = "W595" Or ComboBox1.Text = "W760" Or ComboBox1.Text = "W890" Or ComboBox1.Text = "W902" Or ComboBox1.Text = "W910" Or ComboBox1.Text = "W980" Or ComboBox1.Text = "Z750" Or ComboBox1.Text = "Z770" Or ComboBox1.Text = "Z780") Then
            CDA1.Text = "1201"
            CDA2.Text = "0071"
            RevisionN.Text = "6"
        End If

        ' The values go into the boxes as string literals and nothing here checks that they are
        ' numeric. Code that later converts CDA2 to an integer would turn "0083" into 83 and lose
        ' the leading zeros.
        If ComboBox2.Text = "RUSSIA" AndAlso (ComboBox1.Text = "C702" Or ComboBox1.Text = "C902" Or ComboBox1.Text = "G502" Or ComboBox1.Text = "K630" Or ComboBox1.Text = "K660" Or ComboBox1.Text = "K850" Or ComboBox1.Text = "T700" Or ComboBox1.Text = "TM506" Or ComboBox1.Text = "W595" Or ComboBox1.Text = "W760" Or ComboBox1.Text = "W890" Or ComboBox1.Text = "W902" Or ComboBox1.Text = "W910" Or ComboBox1.Text = "W980" Or ComboBox1.Text = "Z750" Or ComboBox1.Text = "Z770" Or ComboBox1.Text = "Z780") Then
            CDA1.Text = "1203"
            CDA2.Text = "8132"
            RevisionN.Text = "6"
        End If

        ' With region "S-ASIA-LEVAN" and model "K850", this block writes 1201, 0144 and 6. The
        ' S-ASIA-LEVAN block of the second group, which clears the boxes, does not run, because
        ' "K850" is not in its list.
        If ComboBox2.Text = "S-ASIA-LEVAN" AndAlso (ComboBox1.Text = "C702" Or ComboBox1.Text = "C902" Or ComboBox1.Text = "G502" Or ComboBox1.Text = "K630" Or ComboBox1.Text = "K660" Or ComboBox1.Text = "K850" Or ComboBox1.Text = "T700" Or ComboBox1.Text = "TM506" Or ComboBox1.Text = "W595" Or ComboBox1.Text = "W760" Or ComboBox1.Text = "W890" Or ComboBox1.Text = "W902" Or ComboBox1.Text = "W910" Or ComboBox1.Text = "W980" Or ComboBox1.Text = "Z750" Or ComboBox1.Text = "Z770" Or ComboBox1.Text = "Z780") Then
            CDA1.Text = "1201"
            CDA2.Text = "0144"
            RevisionN.Text = "6"
        End If

        ' If an item in ComboBox2 is renamed, both blocks that test that region need the new text.
        ' If either block is missed, that region falls through for that group's models.
        If ComboBox2.Text = "S-CENTR-AFR" AndAlso (ComboBox1.Text = "C702" Or ComboBox1.Text = "C902" Or ComboBox1.Text = "G502" Or ComboBox1.Text = "K630" Or ComboBox1.Text = "K660" Or ComboBox1.Text = "K850" Or ComboBox1.Text = "T700" Or ComboBox1.Text = "TM506" Or ComboBox1.Text = "W595" Or ComboBox1.Text = "W760" Or ComboBox1.Text = "W890" Or ComboBox1.Text = "W902" Or ComboBox1.Text = "W910" Or ComboBox1.Text = "W980" Or ComboBox1.Text = "Z750" Or ComboBox1.Text = "Z770" Or ComboBox1.Text = "Z780") Then
            CDA1.Text = "1201"
            CDA2.Text = "0150"
            RevisionN.Text = "6"
        End If

        ' A new region needs one block in each group, each with its own literal and values. A
        ' region given a block only in the first group would leave the boxes unchanged for every
        ' second-group model.
        If ComboBox2.Text = "S-E-EUROPE" AndAlso (ComboBox1.Text = "C702" Or ComboBox1.Text = "C902" Or ComboBox1.Text = "G502" Or ComboBox1.Text = "K630" Or ComboBox1.Text = "K660" Or ComboBox1.Text = "K850" Or ComboBox1.Text = "T700" Or ComboBox1.Text = "TM506" Or ComboBox1.Text = "W595" Or ComboBox1.Text = "W760" Or ComboBox1.Text = "W890" Or ComboBox1.Text = "W902" Or ComboBox1.Text = "W910" Or ComboBox1.Text = "W980" Or ComboBox1.Text = "Z750" Or ComboBox1.Text = "Z770" Or ComboBox1.Text = "Z780") Then
            CDA1.Text = "1201"
            CDA2.Text = "0138"
            RevisionN.Text = "6"
        End If

        ' Switching the region, for example from FRANCE to TAIWAN with a first-group model still
        ' selected, overwrites all three boxes with 1201, 0164 and 6. The earlier values have no
        ' influence on the result.
        If ComboBox2.Text = "TAIWAN" AndAlso (ComboBox1.Text = "C702" Or ComboBox1.Text = "C902" Or ComboBox1.Text = "G502" Or ComboBox1.Text = "K630" Or ComboBox1.Text = "K660" Or ComboBox1.Text = "K850" Or ComboBox1.Text = "T700" Or ComboBox1.Text = "TM506" Or ComboBox1.Text = "W595" Or ComboBox1.Text = "W760" Or ComboBox1.Text = "W890" Or ComboBox1.Text = "W902" Or ComboBox1.Text = "W910" Or ComboBox1.Text = "W980" Or ComboBox1.Text = "Z750" Or ComboBox1.Text = "Z770" Or ComboBox1.Text = "Z780") Then
            CDA1.Text = "1201"
            CDA2.Text = "0164"
            RevisionN.Text = "6"
        End If

        ' This is the last block of the first group. From here on only second-group models can
        ' match, so a first-group selection already has its final values once this block is
        ' passed.
        If ComboBox2.Text = "WESTERN-EUROPE" AndAlso (ComboBox1.Text = "C702" Or ComboBox1.Text = "C902" Or ComboBox1.Text = "G502" Or ComboBox1.Text = "K630" Or ComboBox1.Text = "K660" Or ComboBox1.Text = "K850" Or ComboBox1.Text = "T700" Or ComboBox1.Text = "TM506" Or ComboBox1.Text = "W595" Or ComboBox1.Text = "W760" Or ComboBox1.Text = "W890" Or ComboBox1.Text = "W902" Or ComboBox1.Text = "W910" Or ComboBox1.Text = "W980" Or ComboBox1.Text = "Z750" Or ComboBox1.Text = "Z770" Or ComboBox1.Text = "Z780") Then
            CDA1.Text = "1201"
            CDA2.Text = "0077"
            RevisionN.Text = "6"
        End If



        ' Second model group. Here CDA1 is "1209" for every region and only CDA2 varies. A new
        ' model has to be appended to the Or list in all seventeen blocks of its group. If one
        ' block is missed, that region leaves the boxes holding whatever the previous selection
        ' put there.
        If ComboBox2.Text = "ADRIATIC" AndAlso (ComboBox1.Text = "C510" Or ComboBox1.Text = "C901" Or ComboBox1.Text = "C903" Or ComboBox1.Text = "C905" Or ComboBox1.Text = "G705" Or ComboBox1.Text = "T707" Or ComboBox1.Text = "W508" Or ComboBox1.Text = "W518" Or ComboBox1.Text = "W705" Or ComboBox1.Text = "W715" Or ComboBox1.Text = "W995") Then
            ' Traced for region "ADRIATIC" and model "C905": every first-group block fails, since
            ' "C905" is absent from their list. This block writes 1209, 4776 and 6, which no later
            ' block changes.
            CDA1.Text = "1209"
            CDA2.Text = "4776"
            RevisionN.Text = "6"
        End If

        ' Every CDA2 in this group begins with "47", ranging from 4755 to 4799, and no two regions
        ' share one. A new entry should be checked against the other sixteen.
        If ComboBox2.Text = "AMERICA" AndAlso (ComboBox1.Text = "C510" Or ComboBox1.Text = "C901" Or ComboBox1.Text = "C903" Or ComboBox1.Text = "C905" Or ComboBox1.Text = "G705" Or ComboBox1.Text = "T707" Or ComboBox1.Text = "W508" Or ComboBox1.Text = "W518" Or ComboBox1.Text = "W705" Or ComboBox1.Text = "W715" Or ComboBox1.Text = "W995") Then
            CDA1.Text = "1209"
            CDA2.Text = "4778"
            RevisionN.Text = "6"
        End If

        If ComboBox2.Text = "APAC-ANZ" AndAlso (ComboBox1.Text = "C510" Or ComboBox1.Text = "C901" Or ComboBox1.Text = "C903" Or ComboBox1.Text = "C905" Or ComboBox1.Text = "G705" Or ComboBox1.Text = "T707" Or ComboBox1.Text = "W508" Or ComboBox1.Text = "W518" Or ComboBox1.Text = "W705" Or ComboBox1.Text = "W715" Or ComboBox1.Text = "W995") Then
            CDA1.Text = "1209"
            CDA2.Text = "4780"
            RevisionN.Text = "6"
        End If

        ' BALTIC gets "1209" here although its first-group CDA1 is "1200". In this group CDA1
        ' follows the model group for every region, not the region itself.
        If ComboBox2.Text = "BALTIC" AndAlso (ComboBox1.Text = "C510" Or ComboBox1.Text = "C901" Or ComboBox1.Text = "C903" Or ComboBox1.Text = "C905" Or ComboBox1.Text = "G705" Or ComboBox1.Text = "T707" Or ComboBox1.Text = "W508" Or ComboBox1.Text = "W518" Or ComboBox1.Text = "W705" Or ComboBox1.Text = "W715" Or ComboBox1.Text = "W995") Then
            CDA1.Text = "1209"
            CDA2.Text = "4756"
            RevisionN.Text = "6"
        End If

        If ComboBox2.Text = "C-ASIA" AndAlso (ComboBox1.Text = "C510" Or ComboBox1.Text = "C901" Or ComboBox1.Text = "C903" Or ComboBox1.Text = "C905" Or ComboBox1.Text = "G705" Or ComboBox1.Text = "T707" Or ComboBox1.Text = "W508" Or ComboBox1.Text = "W518" Or ComboBox1.Text = "W705" Or ComboBox1.Text = "W715" Or ComboBox1.Text = "W995") Then
            CDA1.Text = "1209"
            CDA2.Text = "4782"
            RevisionN.Text = "6"
        End If

        If ComboBox2.Text = "CENTRAL-EUROPE" AndAlso (ComboBox1.Text = "C510" Or ComboBox1.Text = "C901" Or ComboBox1.Text = "C903" Or ComboBox1.Text = "C905" Or ComboBox1.Text = "G705" Or ComboBox1.Text = "T707" Or ComboBox1.Text = "W508" Or ComboBox1.Text = "W518" Or ComboBox1.Text = "W705" Or ComboBox1.Text = "W715" Or ComboBox1.Text = "W995") Then
            CDA1.Text = "1209"
            CDA2.Text = "4784"
            RevisionN.Text = "6"
        End If

        ' An empty ComboBox1 with a non-empty region such as "FRANCE" matches no block in either
        ' group. The reset at the top tests only ComboBox2, so the boxes keep their previous
        ' values.
        If ComboBox2.Text = "FRANCE" AndAlso (ComboBox1.Text = "C510" Or ComboBox1.Text = "C901" Or ComboBox1.Text = "C903" Or ComboBox1.Text = "C905" Or ComboBox1.Text = "G705" Or ComboBox1.Text = "T707" Or ComboBox1.Text = "W508" Or ComboBox1.Text = "W518" Or ComboBox1.Text = "W705" Or ComboBox1.Text = "W715" Or ComboBox1.Text = "W995") Then
            CDA1.Text = "1209"
            CDA2.Text = "4786"
            RevisionN.Text = "6"
        End If

        ' The tests are plain string equality, so a leading or trailing space in either combo
        ' box's text, as in "W705 ", makes the selection match nothing.
        If ComboBox2.Text = "HONG-KONG" AndAlso (ComboBox1.Text = "C510" Or ComboBox1.Text = "C901" Or ComboBox1.Text = "C903" Or ComboBox1.Text = "C905" Or ComboBox1.Text = "G705" Or ComboBox1.Text = "T707" Or ComboBox1.Text = "W508" Or ComboBox1.Text = "W518" Or ComboBox1.Text = "W705" Or ComboBox1.Text = "W715" Or ComboBox1.Text = "W995") Then
            CDA1.Text = "1209"
            CDA2.Text = "4771"
            RevisionN.Text = "6"
        End If

        If ComboBox2.Text = "ISRAEL" AndAlso (ComboBox1.Text = "C510" Or ComboBox1.Text = "C901" Or ComboBox1.Text = "C903" Or ComboBox1.Text = "C905" Or ComboBox1.Text = "G705" Or ComboBox1.Text = "T707" Or ComboBox1.Text = "W508" Or ComboBox1.Text = "W518" Or ComboBox1.Text = "W705" Or ComboBox1.Text = "W715" Or ComboBox1.Text = "W995") Then
            CDA1.Text = "1209"
            CDA2.Text = "4797"
            RevisionN.Text = "6"
        End If

        If ComboBox2.Text = "JAMAICA" AndAlso (ComboBox1.Text = "C510" Or ComboBox1.Text = "C901" Or ComboBox1.Text = "C903" Or ComboBox1.Text = "C905" Or ComboBox1.Text = "G705" Or ComboBox1.Text = "T707" Or ComboBox1.Text = "W508" Or ComboBox1.Text = "W518" Or ComboBox1.Text = "W705" Or ComboBox1.Text = "W715" Or ComboBox1.Text = "W995") Then
            CDA1.Text = "1209"
            CDA2.Text = "4795"
            RevisionN.Text = "6"
        End If

        If ComboBox2.Text = "NORDIC" AndAlso (ComboBox1.Text = "C510" Or ComboBox1.Text = "C901" Or ComboBox1.Text = "C903" Or ComboBox1.Text = "C905" Or ComboBox1.Text = "G705" Or ComboBox1.Text = "T707" Or ComboBox1.Text = "W508" Or ComboBox1.Text = "W518" Or ComboBox1.Text = "W705" Or ComboBox1.Text = "W715" Or ComboBox1.Text = "W995") Then
            CDA1.Text = "1209"
            CDA2.Text = "4769"
            RevisionN.Text = "6"
        End If

        ' RUSSIA with model "G705" gives 1209, 4799 and 6. With "G502" from the first list it
        ' gives 1203, 8132 and 6, so the model's group changes both CDA1 and CDA2 while RevisionN
        ' stays "6".
        If ComboBox2.Text = "RUSSIA" AndAlso (ComboBox1.Text = "C510" Or ComboBox1.Text = "C901" Or ComboBox1.Text = "C903" Or ComboBox1.Text = "C905" Or ComboBox1.Text = "G705" Or ComboBox1.Text = "T707" Or ComboBox1.Text = "W508" Or ComboBox1.Text = "W518" Or ComboBox1.Text = "W705" Or ComboBox1.Text = "W715" Or ComboBox1.Text = "W995") Then
            CDA1.Text = "1209"
            CDA2.Text = "4799"
            RevisionN.Text = "6"
        End If

        ' S-ASIA-LEVAN has no code for this model group, so the boxes are cleared rather than left
        ' with the previous selection's code. The first group does have a code for this region.
        If ComboBox2.Text = "S-ASIA-LEVAN" AndAlso (ComboBox1.Text = "C510" Or ComboBox1.Text = "C901" Or ComboBox1.Text = "C903" Or ComboBox1.Text = "C905" Or ComboBox1.Text = "G705" Or ComboBox1.Text = "T707" Or ComboBox1.Text = "W508" Or ComboBox1.Text = "W518" Or ComboBox1.Text = "W705" Or ComboBox1.Text = "W715" Or ComboBox1.Text = "W995") Then
            ' With region "S-ASIA-LEVAN" and model "C901", the first-group S-ASIA-LEVAN block
            ' fails on the model test and this block empties all three boxes. RevisionN ends up
            ' blank too, the same result as an empty region.
            CDA1.Text = ""
            CDA2.Text = ""
            RevisionN.Text = ""
        End If

        If ComboBox2.Text = "S-CENTR-AFR" AndAlso (ComboBox1.Text = "C510" Or ComboBox1.Text = "C901" Or ComboBox1.Text = "C903" Or ComboBox1.Text = "C905" Or ComboBox1.Text = "G705" Or ComboBox1.Text = "T707" Or ComboBox1.Text = "W508" Or ComboBox1.Text = "W518" Or ComboBox1.Text = "W705" Or ComboBox1.Text = "W715" Or ComboBox1.Text = "W995") Then
            CDA1.Text = "1209"
            CDA2.Text = "4793"
            RevisionN.Text = "6"
        End If

        If ComboBox2.Text = "S-E-EUROPE" AndAlso (ComboBox1.Text = "C510" Or ComboBox1.Text = "C901" Or ComboBox1.Text = "C903" Or ComboBox1.Text = "C905" Or ComboBox1.Text = "G705" Or ComboBox1.Text = "T707" Or ComboBox1.Text = "W508" Or ComboBox1.Text = "W518" Or ComboBox1.Text = "W705" Or ComboBox1.Text = "W715" Or ComboBox1.Text = "W995") Then
            CDA1.Text = "1209"
            CDA2.Text = "4791"
            RevisionN.Text = "6"
        End If

        If ComboBox2.Text = "TAIWAN" AndAlso (ComboBox1.Text = "C510" Or ComboBox1.Text = "C901" Or ComboBox1.Text = "C903" Or ComboBox1.Text = "C905" Or ComboBox1.Text = "G705" Or ComboBox1.Text = "T707" Or ComboBox1.Text = "W508" Or ComboBox1.Text = "W518" Or ComboBox1.Text = "W705" Or ComboBox1.Text = "W715" Or ComboBox1.Text = "W995") Then
            CDA1.Text = "1209"
            CDA2.Text = "4755"
            RevisionN.Text = "6"
        End If

        ' This is the last block. Whatever the three boxes hold after it is what the rest of the
        ' form sees, since the function writes nothing else before returning.
        If ComboBox2.Text = "WESTERN-EUROPE" AndAlso (ComboBox1.Text = "C510" Or ComboBox1.Text = "C901" Or ComboBox1.Text = "C903" Or ComboBox1.Text = "C905" Or ComboBox1.Text = "G705" Or ComboBox1.Text = "T707" Or ComboBox1.Text = "W508" Or ComboBox1.Text = "W518" Or ComboBox1.Text = "W705" Or ComboBox1.Text = "W715" Or ComboBox1.Text = "W995") Then
            CDA1.Text = "1209"
            CDA2.Text = "4774"
            RevisionN.Text = "6"
        End If

        ' The function is declared As String, so this integer is returned as the string "1" on
        ' every path. A caller cannot tell from it whether a code was found and has to read the
        ' three boxes instead.
        Return 1

    End Function

End Class
