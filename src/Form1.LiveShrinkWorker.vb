' Builds one space-separated list of module names from the form's ticked options, passes it to an
' external JavaLoader.exe erase command, and then reports the outcome to the user. The body first
' re-enters itself on the form's thread, calls ReadDeviceFiles, and walks JavaLoaderBox.Items. For
' each ticked checkbox it either calls MovingFiles with a name fragment or, for the language and
' theme groups, adds matching item names to My.Settings.CodList directly. My.Settings.CodList is
' the shared state: it is cleared before the loop, read to build the loader's arguments and to
' choose the message, and cleared again at the end. LoaderRefusal must run after the process
' starts and before the outcome branch, because its result picks between the failure and success
' messages.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Background worker body. It gathers module names into My.Settings.CodList, hands the whole
    ''' list to JavaLoader.exe in one erase command, then reports whether anything was queued and
    ''' whether the loader refused. The checkbox states are read on the form's thread.
    ''' </summary>
    Private Sub LiveShrinkWorker_DoWork(ByVal sender As System.Object, ByVal e As ComponentModel.DoWorkEventArgs) Handles LiveShrinkWorker.DoWork
        ' The work runs on the form's own thread: it sets the form's controls, which only that thread
        ' may touch (under Mono, another thread's touch corrupts or crashes the drawing).
        If InvokeRequired Then Invoke(New ComponentModel.DoWorkEventHandler(AddressOf LiveShrinkWorker_DoWork), sender, e) : Exit Sub
        ' ReadDeviceFiles runs before the reset on the next line and before the loop reads
        ' JavaLoaderBox.Items, so anything it leaves in CodList is wiped before the loop starts.
        ReadDeviceFiles()
        ' CodList is a settings value, so it can still hold names from an earlier run. Starting
        ' from the empty string lets the later empty test mean that nothing was queued in this
        ' pass, and it keeps the duplicate guards below from skipping names left over from before.
        My.Settings.CodList = ""
        ' The label holds this text until the loader returns, when one of the three outcome
        ' messages replaces it.
        ToolStripStatusLabel1.Text = "Shrinking your OS Live..."
        ' Only the RemoveLangs and Themes blocks look at file. Every MovingFiles call takes a
        ' fixed fragment, so each ticked option's calls repeat once per item in the box. With an
        ' empty box the body never runs, CodList stays empty, and the no-files branch is taken
        ' after the loader has been started.
        For Each file As String In JavaLoaderBox.Items
            ' Each option passes one or more name fragments. Some are whole names ending in .cod,
            ' such as net_rim_bb_default102DMtree.cod, and others are shorter pieces, such as
            ' net_rim_bb_camera. The second argument is the same LiveShrink tag throughout this
            ' method.
            If OTTCamera.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_camera", "LiveShrink")
            ' On a single-line If, every statement joined by colons after Then belongs to the Then
            ' part, so both Bluetooth fragments are sent only when the box is ticked; the same
            ' holds for every multi-call line below.
            If OTTBluetooth.CheckState = CheckState.Checked Then MovingFiles("bluetooth", "LiveShrink") : MovingFiles("net_rim_bb_BT", "LiveShrink")
            If OTTVideoCamera.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_videorecorder", "LiveShrink")
            If DefaultDMTree.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_default102DMtree.cod", "LiveShrink")
            If AccessOptions.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_medialoader_accessibility", "LiveShrink")
            If AppWorld.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_appworld", "LiveShrink")
            If ATTHotSpot.CheckState = CheckState.Checked Then MovingFiles("net_rim_hotspotclient", "LiveShrink")
            If DoDCerts.CheckState = CheckState.Checked Then MovingFiles("net_rim_DoDRootCerts", "LiveShrink")
            If ITPolicyViewer.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_itpolicyviewer", "LiveShrink")
            If MemoPad.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_memo_app", "LiveShrink")
            If Slacker.CheckState = CheckState.Checked Then MovingFiles("SlackerRadio", "LiveShrink")
            If Tasks.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_task_app", "LiveShrink")
            If SuretypeT12.CheckState = CheckState.Checked Then MovingFiles("net_rim_tid_suretypeT12", "LiveShrink")
            If VZWPTT.CheckState = CheckState.Checked Then MovingFiles("MPTT.cod", "LiveShrink") : MovingFiles("net_rim_bb_phone_vz_ptt", "LiveShrink") : MovingFiles("net_rim_bb_medialoader_ringtones_verizon_alert_tones.cod", "LiveShrink")
            If MobileBackup.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_nabsync", "LiveShrink")
            If TeleNav.CheckState = CheckState.Checked Then MovingFiles("TeleNav", "LiveShrink")
            If LunarCalendar.CheckState = CheckState.Checked Then MovingFiles("LunarCalendar", "LiveShrink")
            If MusicCN.CheckState = CheckState.Checked Then MovingFiles("Music", "LiveShrink")
            If MyFaves.CheckState = CheckState.Checked Then MovingFiles("net_rim_tmo_five.cod", "LiveShrink") : MovingFiles("five_icon_library.cod", "LiveShrink")
            If Stock.CheckState = CheckState.Checked Then MovingFiles("MobileStock", "LiveShrink")
            If Fetion.CheckState = CheckState.Checked Then MovingFiles("Fetion", "LiveShrink")
            If Podcasts.CheckState = CheckState.Checked Then MovingFiles("podcasts", "LiveShrink")
            If Music.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_medialoader_music", "LiveShrink")
            ' The net_rim_bb_mediaOTA_toolkit_ fragment is passed again by the combined media
            ' check at the end of the loop. With Videos, Backgrounds and Ringtones all ticked, it
            ' goes to MovingFiles twice per item.
            If Videos.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_medialoader_video", "LiveShrink") : MovingFiles("net_rim_bb_mediaOTA_toolkit_", "LiveShrink")
            If VVM.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_vvm", "LiveShrink") : MovingFiles("net_rim_bb_mbp", "LiveShrink")
            If YouTube.CheckState = CheckState.Checked Then MovingFiles("youtube", "LiveShrink")
            If Movitalk.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_phone_ptt_app.cod", "LiveShrink") : MovingFiles("KnJCDE.cod", "LiveShrink")
            ' This group skips MovingFiles and tests the current item's own name. String.Contains
            ' is a case-sensitive ordinal test for the fragment anywhere in the name, so a name
            ' such as abc_eu.cod matches while one ending in _EU.COD does not.
            If RemoveLangs.CheckState = CheckState.Checked Then
                ' The guard keeps one copy of each name, and each new name is put in front with a
                ' trailing space. Two matches, a_eu.cod and then b_sv.cod, give "a_eu.cod " and
                ' then "b_sv.cod a_eu.cod ". Because the guard is also a substring test, a name is
                ' skipped when it already appears inside a longer name in the list.
                If file.Contains("_eu.cod") Then If Not My.Settings.CodList.Contains(file) Then My.Settings.CodList = file & " " & My.Settings.CodList
                If file.Contains("_sv.cod") Then If Not My.Settings.CodList.Contains(file) Then My.Settings.CodList = file & " " & My.Settings.CodList
                If file.Contains("_id.cod") Then If Not My.Settings.CodList.Contains(file) Then My.Settings.CodList = file & " " & My.Settings.CodList
            End If
            ' Most language options pass a two-letter suffix ending in .cod plus a lowercase
            ' language word, and some also pass named transcoding-data modules.
            If Romanian.CheckState = CheckState.Checked Then MovingFiles("_ro.cod", "LiveShrink") : MovingFiles("romanian", "LiveShrink")
            If Norwegian.CheckState = CheckState.Checked Then MovingFiles("_no.cod", "LiveShrink") : MovingFiles("norwegian", "LiveShrink")
            If Swedish.CheckState = CheckState.Checked Then MovingFiles("_sw.cod", "LiveShrink") : MovingFiles("swedish", "LiveShrink")
            If Polish.CheckState = CheckState.Checked Then MovingFiles("_pl.cod", "LiveShrink") : MovingFiles("polish", "LiveShrink")
            If Thai.CheckState = CheckState.Checked Then MovingFiles("_th.cod", "LiveShrink") : MovingFiles("thai", "LiveShrink") : MovingFiles("net_rim_tid_dynamic_transcoding_data_TIS620.cod", "LiveShrink")
            If Korean.CheckState = CheckState.Checked Then MovingFiles("_ko.cod", "LiveShrink") : MovingFiles("korean", "LiveShrink") : MovingFiles("net_rim_tid_dynamic_transcoding_data_EUC_KR.cod", "LiveShrink") : MovingFiles("net_rim_tid_dynamic_transcoding_data_x_Johab.cod", "LiveShrink") : MovingFiles("net_rim_tid_dynamic_transcoding_data_KSC5601.cod", "LiveShrink")
            If German.CheckState = CheckState.Checked Then MovingFiles("_de.cod", "LiveShrink") : MovingFiles("german", "LiveShrink")
            If Greek.CheckState = CheckState.Checked Then MovingFiles("_el.cod", "LiveShrink") : MovingFiles("greek", "LiveShrink") : MovingFiles("net_rim_tid_dynamic_transcoding_data_CP1253.cod", "LiveShrink")
            If Hebrew.CheckState = CheckState.Checked Then MovingFiles("_he.cod", "LiveShrink") : MovingFiles("hebrew", "LiveShrink") : MovingFiles("_he_", "LiveShrink") : MovingFiles("net_rim_tid_dynamic_transcoding_data_CP1255.cod", "LiveShrink") : MovingFiles("net_rim_tid_dynamic_transcoding_data_CP1256.cod", "LiveShrink")
            If Hindi.CheckState = CheckState.Checked Then MovingFiles("_hi.cod", "LiveShrink")
            ' Chinese sends nine fragments, mixing the suffix _zh.cod with the region pieces
            ' _zh_CN, _zh_TW and _zh_HK, which have no .cod ending.
            If Chinese.CheckState = CheckState.Checked Then MovingFiles("chinese", "LiveShrink") : MovingFiles("pinyin", "LiveShrink") : MovingFiles("_zh.cod", "LiveShrink") : MovingFiles("_zh_CN", "LiveShrink") : MovingFiles("_zh_TW", "LiveShrink") : MovingFiles("_zh_HK", "LiveShrink") : MovingFiles("net_rim_tid_dynamic_ling_data_HK", "LiveShrink") : MovingFiles("net_rim_tid_dynamic_transcoding_data_Big5_HKSCS.cod", "LiveShrink") : MovingFiles("net_rim_tid_dynamic_transcoding_data_EUC_CN.cod", "LiveShrink")
            If Czech.CheckState = CheckState.Checked Then MovingFiles("_cs.cod", "LiveShrink") : MovingFiles("czech", "LiveShrink")
            If Hungarian.CheckState = CheckState.Checked Then MovingFiles("_hu.cod", "LiveShrink") : MovingFiles("hungarian", "LiveShrink")
            ' The RemoveLangs block tests _id.cod against the item, while Indonesian passes the
            ' shorter fragment _id with no .cod ending; UKEnglish's _gb below is likewise bare.
            If Indonesian.CheckState = CheckState.Checked Then MovingFiles("_id", "LiveShrink") : MovingFiles("indonesian", "LiveShrink")
            If Vietnamese.CheckState = CheckState.Checked Then MovingFiles("_vi.cod", "LiveShrink") : MovingFiles("vietnamese", "LiveShrink")
            If Turkish.CheckState = CheckState.Checked Then MovingFiles("_tr.cod", "LiveShrink") : MovingFiles("turkish", "LiveShrink") : MovingFiles("net_rim_tid_dynamic_transcoding_data_CP1254.cod", "LiveShrink")
            If UKEnglish.CheckState = CheckState.Checked Then MovingFiles("_gb", "LiveShrink")
            If Financial.CheckState = CheckState.Checked Then MovingFiles("net_rim_tid_dynamic_ling_data_financial", "LiveShrink")
            If Medical.CheckState = CheckState.Checked Then MovingFiles("net_rim_tid_dynamic_ling_data_medical", "LiveShrink")
            If Legal.CheckState = CheckState.Checked Then MovingFiles("net_rim_tid_dynamic_ling_data_legal", "LiveShrink")
            If Afrikaans.CheckState = CheckState.Checked Then MovingFiles("_af.cod", "LiveShrink") : MovingFiles("afrikaans", "LiveShrink")
            If Arabic.CheckState = CheckState.Checked Then MovingFiles("_ar.cod", "LiveShrink") : MovingFiles("arabic", "LiveShrink")
            If Catalan.CheckState = CheckState.Checked Then MovingFiles("_ca.cod", "LiveShrink") : MovingFiles("catalan", "LiveShrink")
            If French.CheckState = CheckState.Checked Then MovingFiles("_fr.cod", "LiveShrink") : MovingFiles("french", "LiveShrink")
            If Spanish.CheckState = CheckState.Checked Then MovingFiles("_es.cod", "LiveShrink") : MovingFiles("_es_MX.cod", "LiveShrink") : MovingFiles("spanish", "LiveShrink")
            If Portuguese.CheckState = CheckState.Checked Then MovingFiles("_pt.cod", "LiveShrink") : MovingFiles("portuguese", "LiveShrink") : MovingFiles("_pt_br.cod", "LiveShrink")
            If Dutch.CheckState = CheckState.Checked Then MovingFiles("_du.cod", "LiveShrink") : MovingFiles("dutch", "LiveShrink") : MovingFiles("_nl.cod", "LiveShrink")
            If Danish.CheckState = CheckState.Checked Then MovingFiles("_da.cod", "LiveShrink") : MovingFiles("danish", "LiveShrink")
            If Galician.CheckState = CheckState.Checked Then MovingFiles("_gl.cod", "LiveShrink") : MovingFiles("galician", "LiveShrink")
            If Italian.CheckState = CheckState.Checked Then MovingFiles("_it.cod", "LiveShrink") : MovingFiles("italian", "LiveShrink")
            If Japanese.CheckState = CheckState.Checked Then MovingFiles("_ja.cod", "LiveShrink") : MovingFiles("japanese", "LiveShrink") : MovingFiles("net_rim_tid_dynamic_transcoding_data_Shift_JIS.cod", "LiveShrink") : MovingFiles("net_rim_tid_dynamic_transcoding_data_EUC_JP.cod", "LiveShrink") : MovingFiles("net_rim_tid_dynamic_transcoding_data_ISO_2022_JP.cod", "LiveShrink")
            If Russian.CheckState = CheckState.Checked Then MovingFiles("_ru.cod", "LiveShrink") : MovingFiles("russian", "LiveShrink") : MovingFiles("net_rim_tid_dynamic_transcoding_data_CP1251.cod", "LiveShrink") : MovingFiles("net_rim_tid_dynamic_transcoding_data_KOI8_R.cod", "LiveShrink")
            If SMime.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_smime", "LiveShrink")
            If BBM.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_qm_peer", "LiveShrink") : MovingFiles("net_rim_bb_qm_lib_barcode.cod", "LiveShrink") : MovingFiles("net_rim_bb_qm_api.cod", "LiveShrink") : MovingFiles("net_rim_bbgroup", "LiveShrink") : MovingFiles("net_rim_bb_qm_peer_resource_en.cod", "LiveShrink")
            If BBMaps.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_maps", "LiveShrink") : MovingFiles("net_rim_bb_lbs", "LiveShrink") : MovingFiles("net_rim_bb_gas", "LiveShrink")
            If AIM.CheckState = CheckState.Checked Then MovingFiles("qm_aim", "LiveShrink")
            If Feeds.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_feeds", "LiveShrink")
            If Gmail.CheckState = CheckState.Checked Then MovingFiles("gmail", "LiveShrink")
            If Google.CheckState = CheckState.Checked Then MovingFiles("google", "LiveShrink")
            If ICQ.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_qm_icq", "LiveShrink")
            If MSN.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_qm_msn", "LiveShrink")
            If MySpace.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_myspace", "LiveShrink")
            If Twitter.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_twitter", "LiveShrink")
            If Yahoo.CheckState = CheckState.Checked Then MovingFiles("yahoo", "LiveShrink")
            If Facebook.CheckState = CheckState.Checked Then MovingFiles("facebook", "LiveShrink")
            If Flickr.CheckState = CheckState.Checked Then MovingFiles("flickr", "LiveShrink")
            ' RemoveDocsToGo already passes SheetToGo, SlideshowToGo and WordToGo. Ticking it
            ' together with any of the three single options below therefore sends that fragment to
            ' MovingFiles twice in the same pass.
            If RemoveDocsToGo.CheckState = CheckState.Checked Then MovingFiles("DocsToGo", "LiveShrink") : MovingFiles("SheetToGo", "LiveShrink") : MovingFiles("SlideshowToGo", "LiveShrink") : MovingFiles("WordToGo", "LiveShrink")
            If SheetToGo.CheckState = CheckState.Checked Then MovingFiles("SheetToGo", "LiveShrink")
            If SlideshowsToGo.CheckState = CheckState.Checked Then MovingFiles("SlideshowToGo", "LiveShrink")
            If WordToGo.CheckState = CheckState.Checked Then MovingFiles("WordToGo", "LiveShrink")
            If Arial.CheckState = CheckState.Checked Then MovingFiles("net_rim_font_arial", "LiveShrink")
            If ArabicFont.CheckState = CheckState.Checked Then MovingFiles("net_rim_font_arabic", "LiveShrink")
            If Courier.CheckState = CheckState.Checked Then MovingFiles("net_rim_font_courier", "LiveShrink")
            If European.CheckState = CheckState.Checked Then MovingFiles("net_rim_font_european", "LiveShrink")
            If Georgia.CheckState = CheckState.Checked Then MovingFiles("net_rim_font_georgia", "LiveShrink")
            If Indic.CheckState = CheckState.Checked Then MovingFiles("net_rim_font_indic", "LiveShrink")
            If JapaneseFont.CheckState = CheckState.Checked Then MovingFiles("net_rim_font_japanese", "LiveShrink")
            If Misc.CheckState = CheckState.Checked Then MovingFiles("net_rim_font_misc", "LiveShrink")
            If Tahoma.CheckState = CheckState.Checked Then MovingFiles("net_rim_font_tahoma", "LiveShrink")
            If Times.CheckState = CheckState.Checked Then MovingFiles("net_rim_font_times", "LiveShrink")
            If Trebuchet.CheckState = CheckState.Checked Then MovingFiles("net_rim_font_trebuchet", "LiveShrink")
            If Verdana.CheckState = CheckState.Checked Then MovingFiles("net_rim_font_verdana", "LiveShrink")
            ' Like RemoveLangs, this group adds matching item names straight to CodList with the
            ' same duplicate guard. Carrier fragments such as net_rim_theme_att carry no .cod
            ' ending and so match every item whose name contains them. The numbered fragments are
            ' full names and match only items containing that whole name.
            If Themes.CheckState = CheckState.Checked Then
                If file.Contains("net_rim_theme_bell") Then If Not My.Settings.CodList.Contains(file) Then My.Settings.CodList = file & " " & My.Settings.CodList
                If file.Contains("net_rim_theme_telekom") Then If Not My.Settings.CodList.Contains(file) Then My.Settings.CodList = file & " " & My.Settings.CodList
                If file.Contains("net_rim_theme_vodafone") Then If Not My.Settings.CodList.Contains(file) Then My.Settings.CodList = file & " " & My.Settings.CodList
                If file.Contains("net_rim_theme_100_320x240_b.cod") Then If Not My.Settings.CodList.Contains(file) Then My.Settings.CodList = file & " " & My.Settings.CodList
                If file.Contains("net_rim_theme_102a_icon_320x240_b.cod") Then If Not My.Settings.CodList.Contains(file) Then My.Settings.CodList = file & " " & My.Settings.CodList
                If file.Contains("net_rim_theme_104_zen_320x240_b.cod") Then If Not My.Settings.CodList.Contains(file) Then My.Settings.CodList = file & " " & My.Settings.CodList
                If file.Contains("net_rim_theme_105_zen_320x240_b.cod") Then If Not My.Settings.CodList.Contains(file) Then My.Settings.CodList = file & " " & My.Settings.CodList
                If file.Contains("net_rim_theme_107_zen_320x240_b.cod") Then If Not My.Settings.CodList.Contains(file) Then My.Settings.CodList = file & " " & My.Settings.CodList
                If file.Contains("net_rim_theme_109_zen_320x240_b.cod") Then If Not My.Settings.CodList.Contains(file) Then My.Settings.CodList = file & " " & My.Settings.CodList
                If file.Contains("net_rim_theme_114_320x240_b.cod") Then If Not My.Settings.CodList.Contains(file) Then My.Settings.CodList = file & " " & My.Settings.CodList
                If file.Contains("net_rim_theme_115_320x240_b.cod") Then If Not My.Settings.CodList.Contains(file) Then My.Settings.CodList = file & " " & My.Settings.CodList
                If file.Contains("net_rim_theme_119_icon_320x240_b.cod") Then If Not My.Settings.CodList.Contains(file) Then My.Settings.CodList = file & " " & My.Settings.CodList
                If file.Contains("net_rim_theme_120_green_320x240_b.cod") Then If Not My.Settings.CodList.Contains(file) Then My.Settings.CodList = file & " " & My.Settings.CodList
                If file.Contains("net_rim_theme_120_today_320x240_b.cod") Then If Not My.Settings.CodList.Contains(file) Then My.Settings.CodList = file & " " & My.Settings.CodList
                If file.Contains("net_rim_theme_125_today_320x240_b.cod") Then If Not My.Settings.CodList.Contains(file) Then My.Settings.CodList = file & " " & My.Settings.CodList
                If file.Contains("net_rim_theme_125_zen_320x240_b.cod") Then If Not My.Settings.CodList.Contains(file) Then My.Settings.CodList = file & " " & My.Settings.CodList
                If file.Contains("net_rim_theme_129_320x240_b.cod") Then If Not My.Settings.CodList.Contains(file) Then My.Settings.CodList = file & " " & My.Settings.CodList
                If file.Contains("net_rim_theme_att") Then If Not My.Settings.CodList.Contains(file) Then My.Settings.CodList = file & " " & My.Settings.CodList
                If file.Contains("net_rim_theme_orange") Then If Not My.Settings.CodList.Contains(file) Then My.Settings.CodList = file & " " & My.Settings.CodList
                If file.Contains("net_rim_theme_rogers") Then If Not My.Settings.CodList.Contains(file) Then My.Settings.CodList = file & " " & My.Settings.CodList
                If file.Contains("net_rim_theme_telefonica") Then If Not My.Settings.CodList.Contains(file) Then My.Settings.CodList = file & " " & My.Settings.CodList
                If file.Contains("net_rim_theme_tim") Then If Not My.Settings.CodList.Contains(file) Then My.Settings.CodList = file & " " & My.Settings.CodList
                If file.Contains("net_rim_theme_tmobile") Then If Not My.Settings.CodList.Contains(file) Then My.Settings.CodList = file & " " & My.Settings.CodList
                If file.Contains("net_rim_theme_wind") Then If Not My.Settings.CodList.Contains(file) Then My.Settings.CodList = file & " " & My.Settings.CodList
            End If
            If CityID.CheckState = CheckState.Checked Then MovingFiles("CityID", "LiveShrink")
            If BlockBreaker.CheckState = CheckState.Checked Then MovingFiles("BBD2", "LiveShrink")
            If Bejeweled.CheckState = CheckState.Checked Then MovingFiles("DemoBTwist.cod", "LiveShrink") : MovingFiles("BejeweledTwist", "LiveShrink")
            If Monoply.CheckState = CheckState.Checked Then MovingFiles("Monopoly", "LiveShrink")
            If Peggle.CheckState = CheckState.Checked Then MovingFiles("Peggle", "LiveShrink")
            If TheSims.CheckState = CheckState.Checked Then MovingFiles("TheSims3", "LiveShrink")
            If Tetris.CheckState = CheckState.Checked Then MovingFiles("Tetris", "LiveShrink")
            If Brickbreaker.CheckState = CheckState.Checked Then MovingFiles("brickbreaker", "LiveShrink")
            If WordMole.CheckState = CheckState.Checked Then MovingFiles("wordmole", "LiveShrink")
            If Sudoku.CheckState = CheckState.Checked Then MovingFiles("Sudoku", "LiveShrink")
            If Texas.CheckState = CheckState.Checked Then MovingFiles("TexasPoker", "LiveShrink") : MovingFiles("THK2", "LiveShrink")
            If Klondike.CheckState = CheckState.Checked Then MovingFiles("Klondike", "LiveShrink")
            If VcastMusic.CheckState = CheckState.Checked Then MovingFiles("VCastMusic", "LiveShrink")
            If AppCenter.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_app_center.cod", "LiveShrink")
            If Backgrounds.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_medialoader_backgrounds", "LiveShrink")
            If HelpFiles.CheckState = CheckState.Checked Then MovingFiles("help", "LiveShrink")
            If EventLog.CheckState = CheckState.Checked Then MovingFiles("net_rim_event_log_viewer_app.cod", "LiveShrink")
            If OTAUpgrade.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_otaupgrade.cod", "LiveShrink")
            If PassApps.CheckState = CheckState.Checked Then MovingFiles("password", "LiveShrink")
            If SetupWiz.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_setupwizard_app.cod", "LiveShrink") : MovingFiles("net_rim_bb_setupwizard_images_", "LiveShrink")
            If SimCard.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_addressbook_simapp.cod", "LiveShrink") : MovingFiles("net_rim_bb_simphonebook.cod", "LiveShrink")
            If TTY.CheckState = CheckState.Checked Then MovingFiles("net_rim_phone_tty_enabler.cod", "LiveShrink")
            If Vodafone.CheckState = CheckState.Checked Then MovingFiles("VodafoneMusic", "LiveShrink")
            If VAD.CheckState = CheckState.Checked Then MovingFiles("net_rim_vad", "LiveShrink")
            If VNR.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_voicenotesrecorder.cod", "LiveShrink")
            If VZNav.CheckState = CheckState.Checked Then MovingFiles("VZNavigator.cod", "LiveShrink") : MovingFiles("SMSWakeup.cod", "LiveShrink")
            If Vcast.CheckState = CheckState.Checked Then MovingFiles("MOD.cod", "LiveShrink")
            ' Ringtones also passes net_rim_bb_medialoader_music, the same fragment the Music
            ' option sends, so that fragment goes out whenever Ringtones is ticked, whether or not
            ' Music is.
            If Ringtones.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_medialoader_ringtones", "LiveShrink") : MovingFiles("net_rim_bb_medialoader_music", "LiveShrink")
            ' VB's And does not short-circuit, so all three states are read on every pass. The
            ' wider prefix net_rim_bb_medialoader_ is sent only when Backgrounds, Ringtones and
            ' Videos are all ticked. With only Backgrounds and Ringtones ticked, the test is False
            ' and only their own fragments above are sent.
            If Backgrounds.CheckState = CheckState.Checked And Ringtones.CheckState = CheckState.Checked And Videos.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_medialoader_", "LiveShrink") : MovingFiles("net_rim_bb_mediaOTA_toolkit_", "LiveShrink")
        Next
        ' The process is built and started whether or not the loop queued anything; the empty
        ' check comes only after it has run.
        Dim loaderProcess As New System.Diagnostics.Process()
        ' Traced with password pw and list "b.cod a.cod ", the arguments become " -u -wpw erase -f
        ' b.cod a.cod ". The password follows -w with no space, and the list keeps its trailing
        ' space. With an empty list, the arguments end at -f with no names.
        Dim loaderInfo As New ProcessStartInfo("JavaLoader.exe", " -u -w" + DevicePass.Text + " erase -f " + My.Settings.CodList)
        ' UseShellExecute must be False for RedirectStandardOutput and CreateNoWindow to apply.
        ' LoaderRefusal waits for the loader, so a refusal (a wrong password, no device) is told.
        loaderInfo.UseShellExecute = False : loaderInfo.CreateNoWindow = True : loaderInfo.RedirectStandardOutput = True : loaderProcess.StartInfo = loaderInfo : loaderProcess.Start()
        ' The returned value decides the branch below. Nothing leads to the success message, and
        ' any string is appended to the failure message as its reason.
        Dim Refusal As String = LoaderRefusal(loaderProcess)
        ' An empty list means no ticked option added anything during the loop.
        If My.Settings.CodList = "" Then
            ' In each branch the status label and the message box get the same text. MsgBox is
            ' modal, so the next step waits until the user closes it.
            ToolStripStatusLabel1.Text = "No .COD file(s) to remove... Your OS has already been shrunk!" : MsgBox("No .COD file(s) to remove... Your OS has already been shrunk!")
        ElseIf Refusal IsNot Nothing Then
            ToolStripStatusLabel1.Text = "The .COD file(s) could not be removed. " & Refusal : MsgBox("The .COD file(s) could not be removed. " & Refusal)
        Else
            ToolStripStatusLabel1.Text = ".COD file(s) were successfully removed." : MsgBox(".COD file(s) were successfully removed.")
        End If
        ' Clearing after the outcome leaves no names from this run in the setting for any later
        ' reader; the next run also clears it at its start.
        My.Settings.CodList = ""
    End Sub
End Class
