' Edits fixed byte offsets in a user-chosen save.dat through a Windows Forms window, using the
' PackageIO Reader and Writer in little-endian mode. The two open handlers store the chosen path
' in FilePath and call ReadFile, which reads 32-bit integers at set offsets into combo box text
' and turns a few known values into labels. The save handler passes the same path to WriteFile,
' which writes only where a combo box holds one of those labels. It then calls ReadFile again so
' the boxes show what the file now holds. The label strings tie the two methods together:
' WriteFile must test the exact text ReadFile produces, or a read-then-save round trip writes
' nothing for that field.
Imports PackageIO


Public Class KCSE


    ''' <summary>
    ''' Path of the currently open save, shared by the open and save handlers; it is set only after
    ''' a dialog returns OK, so it stays Nothing until a file has been opened.
    ''' </summary>
    Dim FilePath As String
    ''' <summary>
    ''' Lets the user pick a save and loads it into the combo boxes. The filter pattern *.dat* also
    ''' matches extensions that merely begin with .dat. Errors thrown by ReadFile are not caught
    ''' here.
    ''' </summary>
    Private Sub ButtonItem1_Click(sender As System.Object, e As System.EventArgs) Handles ButtonItem1.Click
        Dim file As New OpenFileDialog
        file.Filter = "save (*.dat*)|*.dat*"
        file.Title = "Open your save.dat"
        If file.ShowDialog = Windows.Forms.DialogResult.OK Then
            FilePath = file.FileName
            ReadFile(FilePath)
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Same steps as ButtonItem1_Click; both buttons lead to one load path, so a change to how a
    ''' file is opened has to be made in both.
    ''' </summary>
    Private Sub ButtonItem3_Click(sender As System.Object, e As System.EventArgs) Handles ButtonItem3.Click
        Dim file As New OpenFileDialog
        file.Filter = "save (*.dat*)|*.dat*"
        file.Title = "Open your save.dat"
        If file.ShowDialog = Windows.Forms.DialogResult.OK Then
            FilePath = file.FileName
            ReadFile(FilePath)
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Writes the edited fields back to FilePath and reloads them. If nothing was opened, FilePath
    ''' is still Nothing and is passed to WriteFile as it is.
    ''' </summary>
    Private Sub ButtonItem4_Click(sender As System.Object, e As System.EventArgs) Handles ButtonItem4.Click
        Try
            WriteFile(FilePath)
            MsgBox("File Saved!")
            ' Reloading after the write replaces the labels in the read-back boxes with what the
            ' file now holds. UnlocksComboBox and MissionScoreComboBox are never touched by
            ' ReadFile, so they keep their text.
            ReadFile(FilePath)
        Catch ex As Exception
            ' Any exception from WriteFile or the reload lands here. The message box gives no
            ' detail, and "File Saved!" is skipped because it comes after WriteFile.
            MsgBox("Error", MsgBoxStyle.Critical, "")
        End Try
    End Sub

    Private Sub ButtonItem13_Click(sender As System.Object, e As System.EventArgs) Handles ButtonItem13.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads each field as a little-endian Int32 at its offset and assigns it to Text, which relies
    ''' on implicit Integer-to-String conversion. It then swaps known values for the labels
    ''' WriteFile looks for. The parameter hides the FilePath field of the same name.
    ''' </summary>
    Sub ReadFile(ByVal FilePath As String)
        Dim reader As New Reader(FilePath, Endian.Little)
        ' Each read sets Position first, so the fields can be read in any order; Souls at 2056 is
        ' read before Difficulty at 2048.
        reader.Position = 2056
        SoulsComboBox.Text = reader.ReadInt32
        ' The comparison is on the converted text. For example, a stored 2000000000 becomes
        ' "2000000000", which is replaced by the label WriteFile accepts as "Max".
        If SoulsComboBox.Text = "2000000000" Then
            SoulsComboBox.Text = "2000000000 (Max)"
        End If
        reader.Position = 2048
        DifficultyComboBox.Text = reader.ReadInt32
        ' Values 0 to 4 map to the five difficulty names that WriteFile maps back. Any other value
        ' stays as plain digits, and WriteFile then writes nothing at 2048.
        If DifficultyComboBox.Text = "0" Then
            DifficultyComboBox.Text = "Page"
        ElseIf DifficultyComboBox.Text = "1" Then
            DifficultyComboBox.Text = "Squire"
        ElseIf DifficultyComboBox.Text = "2" Then
            DifficultyComboBox.Text = "Knight"
        ElseIf DifficultyComboBox.Text = "3" Then
            DifficultyComboBox.Text = "Hexen Knight"
        ElseIf DifficultyComboBox.Text = "4" Then
            DifficultyComboBox.Text = "Witchslayer"
        End If
        ' Only the first of the two Int32s that WriteFile sets per life or fury field is read
        ' (2305 here, not 2309), so the label depends on this word alone.
        reader.Position = 2305
        HeinrichLifeComboBox.Text = reader.ReadInt32
        If HeinrichLifeComboBox.Text = "16777215" Then
            HeinrichLifeComboBox.Text = "Max/Infinite"
        End If

        reader.Position = 2313
        HeinrichFuryComboBox.Text = reader.ReadInt32
        If HeinrichFuryComboBox.Text = "16777215" Then
            HeinrichFuryComboBox.Text = "Max/Infinite"
        End If

        reader.Position = 2433
        GretchenLifeComboBox.Text = reader.ReadInt32
        If GretchenLifeComboBox.Text = "16777215" Then
            GretchenLifeComboBox.Text = "Max/Infinite"
        End If

        reader.Position = 2441
        GretchenFuryComboBox.Text = reader.ReadInt32
        ' This box uses the label "Max/Not Infinite" where the other three use "Max/Infinite". The
        ' text WriteFile checks for this box is the same string, so the two must be changed
        ' together.
        If GretchenFuryComboBox.Text = "16777215" Then
            GretchenFuryComboBox.Text = "Max/Not Infinite"
        End If
        ' Closing releases the file before the save handler opens it again with a Writer.
        reader.Close()
    End Sub

    ''' <summary>
    ''' Writes fields only when their combo box text matches an exact label, so typed numbers and
    ''' unrecognised text leave those bytes as they are. Every write sets Position and writes one
    ''' little-endian Int32, which takes up four bytes.
    ''' </summary>
    Sub WriteFile(ByVal FilePath As String)
        Dim write As New Writer(FilePath, Endian.Little)
        ' Accepts both the bare "Max" and the label ReadFile produces, so a value read as maximum
        ' is written back unchanged.
        If SoulsComboBox.Text = "Max" OrElse SoulsComboBox.Text = "2000000000 (Max)" Then
            write.Position = 2056
            write.WriteInt32(2000000000)
        End If
        ' Position is set even when no name matches; in that case nothing is written and the next
        ' block sets its own position.
        write.Position = 2048
        If DifficultyComboBox.Text = "Page" Then
            write.WriteInt32(0)
        ElseIf DifficultyComboBox.Text = "Squire" Then
            write.WriteInt32(1)
        ElseIf DifficultyComboBox.Text = "Knight" Then
            write.WriteInt32(2)
        ElseIf DifficultyComboBox.Text = "Hexen Knight" Then
            write.WriteInt32(3)
        ElseIf DifficultyComboBox.Text = "Witchslayer" Then
            write.WriteInt32(4)
        End If


        ' Writes 1 to a long run of flag words. Within each run the offsets are mostly 16 apart,
        ' and the gaps in the sequence are left untouched. Only the text "Unlock All" triggers
        ' this, and ReadFile never fills this box.
        If UnlocksComboBox.Text = "Unlock All" Then
            write.Position = 2587
            write.WriteInt32(1)
            write.Position = 2603
            write.WriteInt32(1)
            write.Position = 2619
            write.WriteInt32(1)
            write.Position = 2635
            write.WriteInt32(1)
            write.Position = 2667
            write.WriteInt32(1)
            write.Position = 2683
            write.WriteInt32(1)
            write.Position = 2699
            write.WriteInt32(1)
            write.Position = 2715
            write.WriteInt32(1)
            write.Position = 2731
            write.WriteInt32(1)
            write.Position = 2747
            write.WriteInt32(1)
            write.Position = 2763
            write.WriteInt32(1)
            write.Position = 2779
            write.WriteInt32(1)
            write.Position = 2795
            write.WriteInt32(1)
            write.Position = 2811
            write.WriteInt32(1)
            write.Position = 2827
            write.WriteInt32(1)
            write.Position = 2843
            write.WriteInt32(1)
            write.Position = 2859
            write.WriteInt32(1)
            write.Position = 2875
            write.WriteInt32(1)
            write.Position = 2891
            write.WriteInt32(1)
            write.Position = 2907
            write.WriteInt32(1)
            write.Position = 2923
            write.WriteInt32(1)
            write.Position = 2939
            write.WriteInt32(1)
            write.Position = 2955
            write.WriteInt32(1)
            write.Position = 2971
            write.WriteInt32(1)
            write.Position = 2987
            write.WriteInt32(1)
            write.Position = 3003
            write.WriteInt32(1)
            write.Position = 3019
            write.WriteInt32(1)
            write.Position = 3035
            write.WriteInt32(1)
            write.Position = 3051
            write.WriteInt32(1)
            write.Position = 3067
            write.WriteInt32(1)
            write.Position = 3083
            write.WriteInt32(1)
            write.Position = 3099
            write.WriteInt32(1)
            write.Position = 3115
            write.WriteInt32(1)
            write.Position = 3131
            write.WriteInt32(1)
            write.Position = 3147
            write.WriteInt32(1)
            write.Position = 3163
            write.WriteInt32(1)
            write.Position = 3179
            write.WriteInt32(1)
            write.Position = 3195
            write.WriteInt32(1)
            write.Position = 3211
            write.WriteInt32(1)
            write.Position = 3227
            write.WriteInt32(1)
            write.Position = 3243
            write.WriteInt32(1)
            write.Position = 3259
            write.WriteInt32(1)
            write.Position = 3275
            write.WriteInt32(1)
            write.Position = 3291
            write.WriteInt32(1)
            write.Position = 3307
            write.WriteInt32(1)
            write.Position = 3323
            write.WriteInt32(1)
            write.Position = 3339
            write.WriteInt32(1)
            write.Position = 3355
            write.WriteInt32(1)
            write.Position = 3371
            write.WriteInt32(1)
            write.Position = 3387
            write.WriteInt32(1)
            write.Position = 3403
            write.WriteInt32(1)
            write.Position = 3419
            write.WriteInt32(1)
            write.Position = 3435
            write.WriteInt32(1)
            write.Position = 3451
            write.WriteInt32(1)
            write.Position = 3467
            write.WriteInt32(1)
            write.Position = 3483
            write.WriteInt32(1)
            write.Position = 3499
            write.WriteInt32(1)
            write.Position = 3515
            write.WriteInt32(1)
            write.Position = 3531
            write.WriteInt32(1)
            write.Position = 3563
            write.WriteInt32(1)
            write.Position = 3579
            write.WriteInt32(1)
            write.Position = 3595
            write.WriteInt32(1)
            write.Position = 3611
            write.WriteInt32(1)
            write.Position = 3627
            write.WriteInt32(1)
            write.Position = 3643
            write.WriteInt32(1)
            write.Position = 3659
            write.WriteInt32(1)
            write.Position = 3675
            write.WriteInt32(1)
            write.Position = 3691
            write.WriteInt32(1)
            write.Position = 3707
            write.WriteInt32(1)
            write.Position = 3723
            write.WriteInt32(1)
            write.Position = 3739
            write.WriteInt32(1)
            ' The second run starts 8 bytes below the first (2579 against 2587) with the same
            ' stride, so each 4-byte write lands between the first run's words without overlap.
            ' For example, 2579 to 2582 sits before 2587 to 2590.
            write.Position = 2579
            write.WriteInt32(1)
            write.Position = 2595
            write.WriteInt32(1)
            write.Position = 2611
            write.WriteInt32(1)
            write.Position = 2627
            write.WriteInt32(1)
            write.Position = 2643
            write.WriteInt32(1)
            write.Position = 2659
            write.WriteInt32(1)
            write.Position = 2675
            write.WriteInt32(1)
            write.Position = 2691
            write.WriteInt32(1)
            write.Position = 2707
            write.WriteInt32(1)
            write.Position = 2723
            write.WriteInt32(1)
            write.Position = 2739
            write.WriteInt32(1)
            write.Position = 2755
            write.WriteInt32(1)
            write.Position = 2771
            write.WriteInt32(1)
            write.Position = 2787
            write.WriteInt32(1)
            write.Position = 2803
            write.WriteInt32(1)
            write.Position = 2819
            write.WriteInt32(1)
            write.Position = 2835
            write.WriteInt32(1)
            write.Position = 2851
            write.WriteInt32(1)
            write.Position = 2867
            write.WriteInt32(1)
            write.Position = 2883
            write.WriteInt32(1)
            write.Position = 2899
            write.WriteInt32(1)
            write.Position = 2915
            write.WriteInt32(1)
            write.Position = 2931
            write.WriteInt32(1)
            write.Position = 2947
            write.WriteInt32(1)
            write.Position = 2963
            write.WriteInt32(1)
            write.Position = 2979
            write.WriteInt32(1)
            write.Position = 2995
            write.WriteInt32(1)
            write.Position = 3011
            write.WriteInt32(1)
            write.Position = 3027
            write.WriteInt32(1)
            write.Position = 3043
            write.WriteInt32(1)
            write.Position = 3059
            write.WriteInt32(1)
            write.Position = 3075
            write.WriteInt32(1)
            write.Position = 3091
            write.WriteInt32(1)
            write.Position = 3107
            write.WriteInt32(1)
            write.Position = 3123
            write.WriteInt32(1)
            write.Position = 3139
            write.WriteInt32(1)
            write.Position = 3155
            write.WriteInt32(1)
            write.Position = 3171
            write.WriteInt32(1)
            write.Position = 3187
            write.WriteInt32(1)
            write.Position = 3203
            write.WriteInt32(1)
            write.Position = 3219
            write.WriteInt32(1)
            write.Position = 3235
            write.WriteInt32(1)
            write.Position = 3251
            write.WriteInt32(1)
            write.Position = 3267
            write.WriteInt32(1)
            write.Position = 3283
            write.WriteInt32(1)
            write.Position = 3299
            write.WriteInt32(1)
            write.Position = 3315
            write.WriteInt32(1)
            write.Position = 3331
            write.WriteInt32(1)
            write.Position = 3347
            write.WriteInt32(1)
            write.Position = 3363
            write.WriteInt32(1)
            write.Position = 3379
            write.WriteInt32(1)
            write.Position = 3395
            write.WriteInt32(1)
            write.Position = 3411
            write.WriteInt32(1)
            write.Position = 3427
            write.WriteInt32(1)
            write.Position = 3443
            write.WriteInt32(1)
            write.Position = 3459
            write.WriteInt32(1)
            write.Position = 3475
            write.WriteInt32(1)
            write.Position = 3491
            write.WriteInt32(1)
            write.Position = 3507
            write.WriteInt32(1)
            write.Position = 3523
            write.WriteInt32(1)
            write.Position = 3539
            write.WriteInt32(1)
            write.Position = 3555
            write.WriteInt32(1)
            write.Position = 3571
            write.WriteInt32(1)
            write.Position = 3587
            write.WriteInt32(1)
            write.Position = 3603
            write.WriteInt32(1)
            write.Position = 3619
            write.WriteInt32(1)
            write.Position = 3635
            write.WriteInt32(1)
            write.Position = 3651
            write.WriteInt32(1)
            write.Position = 3667
            write.WriteInt32(1)
            write.Position = 3683
            write.WriteInt32(1)
            write.Position = 3699
            write.WriteInt32(1)
            write.Position = 3715
            write.WriteInt32(1)
            write.Position = 3731
            write.WriteInt32(1)
            write.Position = 3747
            write.WriteInt32(1)
            ' The same pattern in a later region: 4963 and onward, mostly 16 apart, with a lone
            ' 5331 at the end.
            write.Position = 4963
            write.WriteInt32(1)
            write.Position = 4995
            write.WriteInt32(1)
            write.Position = 5011
            write.WriteInt32(1)
            write.Position = 5027
            write.WriteInt32(1)
            write.Position = 5043
            write.WriteInt32(1)
            write.Position = 5059
            write.WriteInt32(1)
            write.Position = 5075
            write.WriteInt32(1)
            write.Position = 5091
            write.WriteInt32(1)
            write.Position = 5107
            write.WriteInt32(1)
            write.Position = 5123
            write.WriteInt32(1)
            write.Position = 5139
            write.WriteInt32(1)
            write.Position = 5155
            write.WriteInt32(1)
            write.Position = 5171
            write.WriteInt32(1)
            write.Position = 5187
            write.WriteInt32(1)
            write.Position = 5219
            write.WriteInt32(1)
            write.Position = 5235
            write.WriteInt32(1)
            write.Position = 5251
            write.WriteInt32(1)
            write.Position = 5267
            write.WriteInt32(1)
            write.Position = 5283
            write.WriteInt32(1)
            write.Position = 5331
            write.WriteInt32(1)

            ' The companion run for the 4963 region, again 8 bytes off from the earlier run's
            ' words with the same stride.
            write.Position = 4987
            write.WriteInt32(1)
            write.Position = 5003
            write.WriteInt32(1)
            write.Position = 5019
            write.WriteInt32(1)
            write.Position = 5035
            write.WriteInt32(1)
            write.Position = 5051
            write.WriteInt32(1)
            write.Position = 5067
            write.WriteInt32(1)
            write.Position = 5083
            write.WriteInt32(1)
            write.Position = 5099
            write.WriteInt32(1)
            write.Position = 5115
            write.WriteInt32(1)
            write.Position = 5131
            write.WriteInt32(1)
            write.Position = 5147
            write.WriteInt32(1)
            write.Position = 5163
            write.WriteInt32(1)
            write.Position = 5179
            write.WriteInt32(1)
            write.Position = 5195
            write.WriteInt32(1)
            write.Position = 5211
            write.WriteInt32(1)
            write.Position = 5211
            write.WriteInt32(1)
            write.Position = 5227
            write.WriteInt32(1)
            write.Position = 5243
            write.WriteInt32(1)
            write.Position = 5259
            write.WriteInt32(1)
            write.Position = 5275
            write.WriteInt32(1)
            write.Position = 5291
            write.WriteInt32(1)
            write.Position = 5323
            write.WriteInt32(1)
        End If

        ' Both "Max" and "Max Score" trigger these writes; ReadFile does not read these offsets,
        ' so the box never shows the file's current scores.
        If MissionScoreComboBox.Text = "Max" OrElse MissionScoreComboBox.Text = "Max Score" Then
            ' The offsets step by 4 and each write covers 4 bytes, so 33549 to 33604 is filled end
            ' to end, followed by the pair at 33633 and 33637.
            write.Position = 33549
            write.WriteInt32(16777215)
            write.Position = 33553
            write.WriteInt32(16777215)
            write.Position = 33557
            write.WriteInt32(16777215)
            write.Position = 33561
            write.WriteInt32(16777215)
            write.Position = 33565
            write.WriteInt32(16777215)
            write.Position = 33569
            write.WriteInt32(16777215)
            write.Position = 33573
            write.WriteInt32(16777215)
            write.Position = 33577
            write.WriteInt32(16777215)
            write.Position = 33581
            write.WriteInt32(16777215)
            write.Position = 33585
            write.WriteInt32(16777215)
            write.Position = 33589
            write.WriteInt32(16777215)
            write.Position = 33593
            write.WriteInt32(16777215)
            write.Position = 33597
            write.WriteInt32(16777215)
            write.Position = 33601
            write.WriteInt32(16777215)
            write.Position = 33633
            write.WriteInt32(16777215)
            write.Position = 33637
            write.WriteInt32(16777215)

            ' After 33649 is zeroed, 65535 goes into single words. Written little-endian, each one
            ' sets its two low bytes to all ones and its two high bytes to zero.
            write.Position = 33649
            write.WriteInt32(0)
            write.Position = 33662
            write.WriteInt32(65535)
            write.Position = 33670
            write.WriteInt32(65535)
            write.Position = 33678
            write.WriteInt32(65535)
            write.Position = 33690
            write.WriteInt32(65535)

            ' These words sit directly after 33662, 33678 and 33690 (for example 33666 follows
            ' 33662 to 33665), so together they form back-to-back 8-byte spans without overlapping
            ' the earlier writes.
            write.Position = 33666
            write.WriteInt32(65535)
            write.Position = 33682
            write.WriteInt32(65535)
            write.Position = 33694
            write.WriteInt32(65535)
        End If

        ' Each life or fury field is written as two adjacent words, for example 2305 and 2309.
        ' ReadFile checks only the first word, so it is the only one that decides whether the
        ' label comes back.
        If HeinrichLifeComboBox.Text = "Max/Infinite" Then
            write.Position = 2305
            write.WriteInt32(16777215)
            write.Position = 2309
            write.WriteInt32(16777215)
        End If
        If HeinrichFuryComboBox.Text = "Max/Infinite" Then
            write.Position = 2313
            write.WriteInt32(16777215)
            write.Position = 2317
            write.WriteInt32(16777215)
        End If

        If GretchenLifeComboBox.Text = "Max/Infinite" Then
            write.Position = 2433
            write.WriteInt32(16777215)
            write.Position = 2437
            write.WriteInt32(16777215)
        End If

        ' The test string must match the different label that ReadFile gives Gretchen's fury, not
        ' "Max/Infinite".
        If GretchenFuryComboBox.Text = "Max/Not Infinite" Then
            write.Position = 2441
            write.WriteInt32(16777215)
            write.Position = 2445
            write.WriteInt32(16777215)
        End If
        ' Closing is needed before ButtonItem4_Click reloads the file with ReadFile. It is not
        ' reached if a write throws.
        write.Close()
    End Sub
End Class
