Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The shrink: each ticked option's modules leave Java for Java\RemovedFiles and its .alx leaves
    ''' the install's root for the same folder, by the name patterns that Putitback_Click puts back.
    ''' </summary>
    Private Sub ShrinkOSWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles ShrinkOSWorker.DoWork
        ' The work runs on the form's own thread: it sets the form's controls, which only that thread
        ' may touch (under Mono, another thread's touch corrupts or crashes the drawing).
        If InvokeRequired Then Invoke(New ComponentModel.DoWorkEventHandler(AddressOf ShrinkOSWorker_DoWork), sender, e) : Exit Sub
        ' The status text is set before any folder work starts. The closing text set after the
        ' moves replaces it, so a user sees this line only while the run is in progress.
        ToolStripStatusLabel1.Text = "Your OS is being shrunk..."
        ' InstallDir is read once into a local, so every path in this run is built from the same
        ' value. Each path is the install root with "\Java\..." appended by plain string joining;
        ' nothing here checks that the folder exists first.
        Dim OSfolderPath As String = My.Settings.InstallDir
        ' The bar takes only three values in a shrink: 0 here, 50 at a fixed point partway down
        ' the list, and 100 after the last move. The 50 marks a place in the code, not a share of
        ' the files moved; with nothing ticked the bar still goes 0, 50, 100.
        ShrinkProgressBar.Value = 0
        ' GetFolderSize runs with False before the first move and with True after the last. The
        ' closing messages quote JavaSize and JavaSizeShrunk, so any new move must sit between
        ' these two calls, or the shrunk figure will not count it.
        GetFolderSize(OSfolderPath & "\Java\", False)
        ' The Then branch is empty, so an existing RemovedFiles folder is kept as it is, including
        ' whatever an earlier shrink left there. Only a missing folder leads to the create call
        ' below.
        If My.Computer.FileSystem.DirectoryExists(OSfolderPath & "\Java\RemovedFiles\") Then
        Else
            ' My.Computer.FileSystem.CreateDirectory also creates any missing parent folders. The
            ' later moves therefore have a target here even if Java itself was absent.
            My.Computer.FileSystem.CreateDirectory(OSfolderPath & "\Java\RemovedFiles\")
        End If
        ' Each option is tested on its own with no Else, so any mix of ticks works and the list
        ' order only sets the order of the moves. The second argument picks the mode: "Shrink" for
        ' modules under Java and "ShrinkALX" for .alx files at the root. The trailing "*" takes
        ' every name that starts with the prefix, whatever follows: net_rim_font_arial.cod and
        ' net_rim_font_arial_2.cod both match "net_rim_font_arial*".
        If Arial.CheckState = CheckState.Checked Then MovingFiles("net_rim_font_arial*", "Shrink")
        If ArabicFont.CheckState = CheckState.Checked Then MovingFiles("net_rim_font_arabic*", "Shrink")
        If Courier.CheckState = CheckState.Checked Then MovingFiles("net_rim_font_courier*", "Shrink")
        If Georgia.CheckState = CheckState.Checked Then MovingFiles("net_rim_font_georgia*", "Shrink")
        If Indic.CheckState = CheckState.Checked Then MovingFiles("net_rim_font_indic*", "Shrink")
        If JapaneseFont.CheckState = CheckState.Checked Then MovingFiles("net_rim_font_japanese*", "Shrink")
        If Misc.CheckState = CheckState.Checked Then MovingFiles("net_rim_font_misc*", "Shrink")
        If Tahoma.CheckState = CheckState.Checked Then MovingFiles("net_rim_font_tahoma*", "Shrink")
        If Times.CheckState = CheckState.Checked Then MovingFiles("net_rim_font_times*", "Shrink")
        If Trebuchet.CheckState = CheckState.Checked Then MovingFiles("net_rim_font_trebuchet*", "Shrink")
        If Verdana.CheckState = CheckState.Checked Then MovingFiles("net_rim_font_verdana*", "Shrink")
        If OTTCamera.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_camera*", "Shrink")
        ' Two patterns go for one option. "*bluetooth*" has a wildcard on both sides, so it takes
        ' any name containing that word, not just net_rim_ modules. "net_rim_bb_BT*" adds modules
        ' that have only the short prefix. The put-back passes the same pair.
        If OTTBluetooth.CheckState = CheckState.Checked Then MovingFiles("*bluetooth*", "Shrink") : MovingFiles("net_rim_bb_BT*", "Shrink")
        If OTTVideoCamera.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_videorecorder*", "Shrink")
        ' An exact name with no wildcard can match at most the one file of that name. The same
        ' holds for the accessibility module on the next line.
        If DefaultDMTree.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_default102DMtree.cod", "Shrink")
        If AccessOptions.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_medialoader_accessibility.cod", "Shrink")
        If ATTHotSpot.CheckState = CheckState.Checked Then MovingFiles("net_rim_hotspotclient_att*", "Shrink")
        If DoDCerts.CheckState = CheckState.Checked Then MovingFiles("net_rim_DoDRootCerts*", "Shrink")
        If ITPolicyViewer.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_itpolicyviewer*", "Shrink")
        If MemoPad.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_memo_app*", "Shrink")
        If Slacker.CheckState = CheckState.Checked Then MovingFiles("SlackerRadio*", "Shrink")
        If Tasks.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_task_app*", "Shrink")
        If SuretypeT12.CheckState = CheckState.Checked Then MovingFiles("net_rim_tid_suretypeT12*", "Shrink")
        ' AppWorld passes the prefix in "Shrink" mode and the exact .alx name in "ShrinkALX" mode.
        ' The .alx name also fits the prefix pattern, but each mode searches its own folder, Java
        ' or the root, so each file is picked up only by the call meant for it.
        If AppWorld.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_appworld*", "Shrink") : MovingFiles("net_rim_bb_appworld.alx", "ShrinkALX")
        ' Backup passes only an .alx name, so ticking it takes nothing out of Java.
        If Backup.CheckState = CheckState.Checked Then MovingFiles("BackupAssistant.alx", "ShrinkALX")
        ' Movitalk passes two exact module names plus an .alx whose name shares nothing with them,
        ' so all three must be listed one by one. The put-back lists the same three.
        If Movitalk.CheckState = CheckState.Checked Then MovingFiles("KnJCDE.cod", "Shrink") : MovingFiles("net_rim_bb_phone_ptt_app.cod", "Shrink") : MovingFiles("KodiakPTT.alx", "ShrinkALX")
        If YouTube.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_youtube*", "Shrink") : MovingFiles("net_rim_bb_youtube.alx", "ShrinkALX")
        If Podcasts.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_podcasts*", "Shrink") : MovingFiles("net_rim_bb_podcasts.alx", "ShrinkALX")
        ' The Verizon alert-tones module taken here by exact name also matches Ringtones'
        ' "net_rim_bb_medialoader_ringtones*.cod" and the wide medialoader pattern near the end.
        ' With either of those ticked it leaves by that path as well.
        If VZWPTT.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_phone_vz_ptt*", "Shrink") : MovingFiles("MPTT.cod", "Shrink") : MovingFiles("net_rim_bb_medialoader_ringtones_verizon_alert_tones.cod", "Shrink") : MovingFiles("VerizonPTT.alx", "ShrinkALX")
        If MobileBackup.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_nabsync*", "Shrink")
        ' The same prefix is passed in both modes. "TeleNav*" with "Shrink" picks among Java's
        ' files, and with "ShrinkALX" among the root's, so TeleNav modules and a TeleNav .alx both
        ' go. LunarCalendar, MobileStock, Fetion and VVM below follow the same pairing.
        If TeleNav.CheckState = CheckState.Checked Then MovingFiles("TeleNav*", "Shrink") : MovingFiles("TeleNav*", "ShrinkALX")
        If LunarCalendar.CheckState = CheckState.Checked Then MovingFiles("LunarCalendar*", "Shrink") : MovingFiles("LunarCalendar*", "ShrinkALX")
        ' "Music*" is a bare prefix, so any file in Java or at the root whose name starts with
        ' Music goes, such as MusicPlayer.cod. VodafoneMusic.alx does not start with Music, so it
        ' is not caught here and has its own option below.
        If MusicCN.CheckState = CheckState.Checked Then MovingFiles("Music*", "Shrink") : MovingFiles("Music*", "ShrinkALX")
        ' The leading "*" in "*five_icon_library.cod" takes any name ending in that text, whatever
        ' comes before it.
        If MyFaves.CheckState = CheckState.Checked Then MovingFiles("net_rim_tmo_five.cod", "Shrink") : MovingFiles("*five_icon_library.cod", "Shrink")
        If Stock.CheckState = CheckState.Checked Then MovingFiles("MobileStock*", "Shrink") : MovingFiles("MobileStock*", "ShrinkALX")
        If Fetion.CheckState = CheckState.Checked Then MovingFiles("Fetion*", "Shrink") : MovingFiles("Fetion*", "ShrinkALX")
        ' "net_rim_bb_medialoader_music_*" needs an underscore after music and has no extension
        ' limit. Ringtones' "net_rim_bb_medialoader_music*.cod" overlaps it for .cod files, so
        ' net_rim_bb_medialoader_music_pop.cod goes if either option is ticked.
        If Music.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_medialoader_music_*", "Shrink")
        ' Videos also takes the mediaOTA toolkit modules, and the put-back restores them under the
        ' same tick.
        If Videos.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_medialoader_video*", "Shrink") : MovingFiles("net_rim_bb_mediaOTA_toolkit*", "Shrink")
        If VVM.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_vvm*", "Shrink") : MovingFiles("net_rim_bb_vvm*", "ShrinkALX")
        ' "*_id.cod" is also passed by Indonesian, so ticking either option removes those modules.
        ' The trailing "*" in "*_eu.cod*" also lets in names that go on past ".cod".
        If RemoveLangs.CheckState = CheckState.Checked Then MovingFiles("*_eu.cod*", "Shrink") : MovingFiles("*_sv.cod", "Shrink") : MovingFiles("*_id.cod", "Shrink")
        ' The language options pair a suffix pattern with a word pattern. "*_ro.cod" needs the
        ' name to end exactly in _ro.cod, so net_rim_x_ro.cod matches but net_rim_x_ro_RO.cod does
        ' not; that second form would need "*_ro_*.cod". "*romanian*.cod" takes the word anywhere
        ' before the extension.
        If Romanian.CheckState = CheckState.Checked Then MovingFiles("*_ro.cod", "Shrink") : MovingFiles("*romanian*.cod", "Shrink")
        If Norwegian.CheckState = CheckState.Checked Then MovingFiles("*_no.cod", "Shrink") : MovingFiles("*norwegian*.cod", "Shrink")
        If Swedish.CheckState = CheckState.Checked Then MovingFiles("*_sw.cod", "Shrink") : MovingFiles("*swedish*.cod", "Shrink")
        ' "*polish*" has no ".cod", so a file of any extension with polish in its name goes,
        ' unlike the .cod-limited word patterns of the other languages.
        If Polish.CheckState = CheckState.Checked Then MovingFiles("*_pl.cod", "Shrink") : MovingFiles("*polish*", "Shrink")
        ' Thai, Korean, Greek, Hebrew, Turkish, Japanese and Russian also pass transcoding modules
        ' by exact name. Such a name matches nothing else in the list, so leaving one out would
        ' keep that module in Java.
        If Thai.CheckState = CheckState.Checked Then MovingFiles("*_th.cod", "Shrink") : MovingFiles("*thai*.cod", "Shrink") : MovingFiles("net_rim_tid_dynamic_transcoding_data_TIS620.cod", "Shrink")
        If Korean.CheckState = CheckState.Checked Then MovingFiles("*_ko.cod", "Shrink") : MovingFiles("*korean*.cod", "Shrink") : MovingFiles("net_rim_tid_dynamic_transcoding_data_EUC_KR.cod", "Shrink") : MovingFiles("net_rim_tid_dynamic_transcoding_data_x_Johab.cod", "Shrink") : MovingFiles("net_rim_tid_dynamic_transcoding_data_KSC5601.cod", "Shrink")
        If German.CheckState = CheckState.Checked Then MovingFiles("*german*.cod", "Shrink") : MovingFiles("*_de.cod", "Shrink")
        If Greek.CheckState = CheckState.Checked Then MovingFiles("*greek*.cod", "Shrink") : MovingFiles("*_el.cod", "Shrink") : MovingFiles("net_rim_tid_dynamic_transcoding_data_CP1253.cod", "Shrink")
        ' Hebrew needs both "*_he_*.cod" for names with more after the code, such as x_he_IL.cod,
        ' and "*_he.cod" for names ending at it. The CP1255 and CP1256 modules are also passed by
        ' Chinese, so either option takes them.
        If Hebrew.CheckState = CheckState.Checked Then MovingFiles("*hebrew*.cod", "Shrink") : MovingFiles("*_he_*.cod", "Shrink") : MovingFiles("*_he.cod", "Shrink") : MovingFiles("net_rim_tid_dynamic_transcoding_data_CP1255.cod", "Shrink") : MovingFiles("net_rim_tid_dynamic_transcoding_data_CP1256.cod", "Shrink")
        If Hindi.CheckState = CheckState.Checked Then MovingFiles("*_hi.cod", "Shrink")
        ' Chinese runs nine patterns in one line. "*_zh.cod" takes x_zh.cod and "*_zh_*.cod" takes
        ' x_zh_HK.cod. "net_rim_tid_dynamic_ling_data_HK*.cod" takes the HK data modules whatever
        ' follows the prefix.
        If Chinese.CheckState = CheckState.Checked Then MovingFiles("*chinese*.cod", "Shrink") : MovingFiles("*pinyin*.cod", "Shrink") : MovingFiles("*_zh.cod", "Shrink") : MovingFiles("*_zh_*.cod", "Shrink") : MovingFiles("net_rim_tid_dynamic_transcoding_data_CP1255.cod", "Shrink") : MovingFiles("net_rim_tid_dynamic_transcoding_data_CP1256.cod", "Shrink") : MovingFiles("net_rim_tid_dynamic_ling_data_HK*.cod", "Shrink") : MovingFiles("net_rim_tid_dynamic_transcoding_data_Big5_HKSCS.cod", "Shrink") : MovingFiles("net_rim_tid_dynamic_transcoding_data_EUC_CN.cod", "Shrink")
        If Czech.CheckState = CheckState.Checked Then MovingFiles("*czech*.cod", "Shrink") : MovingFiles("*_cs.cod", "Shrink")
        If Hungarian.CheckState = CheckState.Checked Then MovingFiles("*hungarian*.cod", "Shrink") : MovingFiles("*_hu.cod", "Shrink")
        If Turkish.CheckState = CheckState.Checked Then MovingFiles("*turkish*.cod", "Shrink") : MovingFiles("*_tr.cod", "Shrink") : MovingFiles("net_rim_tid_dynamic_transcoding_data_CP1254.cod", "Shrink")
        ' "*_gb*" has wildcards on both sides and no extension, so any name containing _gb
        ' anywhere matches. x_gb.cod and x_gb_1.cod go alike.
        If UKEnglish.CheckState = CheckState.Checked Then MovingFiles("*_gb*", "Shrink")
        If Vietnamese.CheckState = CheckState.Checked Then MovingFiles("*vietnamese*.cod", "Shrink") : MovingFiles("*_vi.cod", "Shrink")
        ' This pattern repeats one from RemoveLangs, so with both ticked the same pattern is
        ' passed twice in one run.
        If Indonesian.CheckState = CheckState.Checked Then MovingFiles("*indonesian*.cod", "Shrink") : MovingFiles("*_id.cod", "Shrink")
        ' The dictionary options each pass one prefix limited to .cod, so other files sharing the
        ' prefix stay.
        If Financial.CheckState = CheckState.Checked Then MovingFiles("net_rim_tid_dynamic_ling_data_financial*.cod", "Shrink")
        If Medical.CheckState = CheckState.Checked Then MovingFiles("net_rim_tid_dynamic_ling_data_medical*.cod", "Shrink")
        If Legal.CheckState = CheckState.Checked Then MovingFiles("net_rim_tid_dynamic_ling_data_legal*.cod", "Shrink")
        ' This is the only value the bar takes between 0 and 100 during a shrink. It stays at 50
        ' until the jump to 100 after the last move.
        ShrinkProgressBar.Value = 50
        If Afrikaans.CheckState = CheckState.Checked Then MovingFiles("*_af.cod", "Shrink") : MovingFiles("*afrikaans*.cod", "Shrink")
        If Arabic.CheckState = CheckState.Checked Then MovingFiles("*_ar.cod", "Shrink") : MovingFiles("*arabic*.cod", "Shrink")
        If Catalan.CheckState = CheckState.Checked Then MovingFiles("*catalan*.cod", "Shrink") : MovingFiles("*_ca.cod", "Shrink")
        If French.CheckState = CheckState.Checked Then MovingFiles("*french*.cod", "Shrink") : MovingFiles("*_fr.cod", "Shrink")
        ' "*_es.cod" does not match x_es_MX.cod, because the name must end right after _es. The
        ' third pattern names that regional form on its own. Portuguese does the same with _pt_br.
        If Spanish.CheckState = CheckState.Checked Then MovingFiles("*spanish*.cod", "Shrink") : MovingFiles("*_es.cod", "Shrink") : MovingFiles("*_es_MX.cod", "Shrink")
        If Portuguese.CheckState = CheckState.Checked Then MovingFiles("*portuguese*.cod", "Shrink") : MovingFiles("*_pt.cod", "Shrink") : MovingFiles("*_pt_br.cod", "Shrink")
        ' Dutch passes two short codes, _du and _nl, besides the word pattern.
        If Dutch.CheckState = CheckState.Checked Then MovingFiles("*dutch*.cod", "Shrink") : MovingFiles("*_du.cod", "Shrink") : MovingFiles("*_nl.cod", "Shrink")
        If Danish.CheckState = CheckState.Checked Then MovingFiles("*danish*.cod", "Shrink") : MovingFiles("*_da.cod", "Shrink")
        If Galician.CheckState = CheckState.Checked Then MovingFiles("*galician*.cod", "Shrink") : MovingFiles("*_gl.cod", "Shrink")
        If Italian.CheckState = CheckState.Checked Then MovingFiles("*italian*.cod", "Shrink") : MovingFiles("*_it.cod", "Shrink")
        If Japanese.CheckState = CheckState.Checked Then MovingFiles("*japanese*.cod", "Shrink") : MovingFiles("*_ja.cod", "Shrink") : MovingFiles("net_rim_tid_dynamic_transcoding_data_Shift_JIS.cod", "Shrink") : MovingFiles("net_rim_tid_dynamic_transcoding_data_EUC_JP.cod", "Shrink") : MovingFiles("net_rim_tid_dynamic_transcoding_data_ISO_2022_JP.cod", "Shrink")
        If Russian.CheckState = CheckState.Checked Then MovingFiles("*russian*.cod", "Shrink") : MovingFiles("*_ru.cod", "Shrink") : MovingFiles("net_rim_tid_dynamic_transcoding_data_CP1251.cod", "Shrink") : MovingFiles("net_rim_tid_dynamic_transcoding_data_KOI8_R.cod", "Shrink")
        If SMime.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_smime*.cod", "Shrink")
        ' BBM passes two prefixes and two exact names. "net_rim_bbgroup*.cod" has no underscore
        ' after bb, so it does not overlap the net_rim_bb_ prefixes here.
        If BBM.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_qm_peer*.cod", "Shrink") : MovingFiles("net_rim_bb_qm_lib_barcode.cod", "Shrink") : MovingFiles("net_rim_bb_qm_api.cod", "Shrink") : MovingFiles("net_rim_bbgroup*.cod", "Shrink")
        ' "net_rim_bb_maps*" has no extension limit, while the lbs pattern keeps to .cod files.
        If BBMaps.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_lbs*.cod", "Shrink") : MovingFiles("net_rim_bb_gas.cod", "Shrink") : MovingFiles("net_rim_bb_maps*", "Shrink")
        ' Each messaging and social option pairs a .cod pattern in "Shrink" mode with its .alx in
        ' "ShrinkALX" mode. Names such as "aim.alx" are exact, while "*myspace.alx" and
        ' "*twitter.alx" take any prefix before the tail.
        If AIM.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_qm_aim*.cod", "Shrink") : MovingFiles("aim.alx", "ShrinkALX")
        If Feeds.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_feeds*.cod", "Shrink") : MovingFiles("*bb_feeds.alx", "ShrinkALX")
        ' "*gmail*" in "ShrinkALX" mode has no extension, so any root file with gmail in its name
        ' goes, not only .alx files.
        If Gmail.CheckState = CheckState.Checked Then MovingFiles("*gmail*.cod", "Shrink") : MovingFiles("*gmail*", "ShrinkALX")
        If Google.CheckState = CheckState.Checked Then MovingFiles("*google*.cod", "Shrink") : MovingFiles("GoogleTalk.alx", "ShrinkALX")
        If ICQ.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_qm_icq*.cod", "Shrink") : MovingFiles("icq.alx", "ShrinkALX")
        If MSN.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_qm_msn*.cod", "Shrink") : MovingFiles("WindowsLiveMessenger.alx", "ShrinkALX")
        If MySpace.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_myspace*.cod", "Shrink") : MovingFiles("*myspace.alx", "ShrinkALX")
        If Twitter.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_twitter*.cod", "Shrink") : MovingFiles("*twitter.alx", "ShrinkALX")
        If Yahoo.CheckState = CheckState.Checked Then MovingFiles("*yahoo*.cod", "Shrink") : MovingFiles("YahooMessenger.alx", "ShrinkALX")
        If Facebook.CheckState = CheckState.Checked Then MovingFiles("*facebook*.cod", "Shrink") : MovingFiles("Facebook.alx", "ShrinkALX")
        If Flickr.CheckState = CheckState.Checked Then MovingFiles("*flickr*.cod", "Shrink") : MovingFiles("Flickr.alx", "ShrinkALX")
        ' RemoveDocsToGo passes the Sheet, Slideshow and Word patterns too, so ticking it already
        ' covers the three options that follow. Ticking only one of those removes that part while
        ' DocsToGo modules and DocumentsToGo47.alx stay.
        If RemoveDocsToGo.CheckState = CheckState.Checked Then MovingFiles("DocsToGo*.cod", "Shrink") : MovingFiles("SheetToGo*.cod", "Shrink") : MovingFiles("SlideshowToGo*.cod", "Shrink") : MovingFiles("WordToGo*.cod", "Shrink") : MovingFiles("DocumentsToGo47.alx", "ShrinkALX")
        If SheetToGo.CheckState = CheckState.Checked Then MovingFiles("SheetToGo*.cod", "Shrink")
        If SlideshowsToGo.CheckState = CheckState.Checked Then MovingFiles("SlideshowToGo*.cod", "Shrink")
        If WordToGo.CheckState = CheckState.Checked Then MovingFiles("WordToGo*.cod", "Shrink")
        ' Themes passes 22 prefixes: ten end in a word and twelve in a number followed by an
        ' underscore. The underscore keeps "net_rim_theme_100_*" from taking
        ' net_rim_theme_1000.cod.
        If Themes.CheckState = CheckState.Checked Then MovingFiles("net_rim_theme_bell*", "Shrink") : MovingFiles("net_rim_theme_vodafone*", "Shrink") : MovingFiles("net_rim_theme_telekom*", "Shrink") : MovingFiles("net_rim_theme_att*", "Shrink") : MovingFiles("net_rim_theme_orange*", "Shrink") : MovingFiles("net_rim_theme_rogers*", "Shrink") : MovingFiles("net_rim_theme_telefonica*", "Shrink") : MovingFiles("net_rim_theme_tim*", "Shrink") : MovingFiles("net_rim_theme_tmobile*", "Shrink") : MovingFiles("net_rim_theme_wind*", "Shrink") : MovingFiles("net_rim_theme_100_*", "Shrink") : MovingFiles("net_rim_theme_102a_*", "Shrink") : MovingFiles("net_rim_theme_104_*", "Shrink") : MovingFiles("net_rim_theme_105_*", "Shrink") : MovingFiles("net_rim_theme_107_*", "Shrink") : MovingFiles("net_rim_theme_109_*", "Shrink") : MovingFiles("net_rim_theme_114_*", "Shrink") : MovingFiles("net_rim_theme_115_*", "Shrink") : MovingFiles("net_rim_theme_119_*", "Shrink") : MovingFiles("net_rim_theme_120_*", "Shrink") : MovingFiles("net_rim_theme_125_*", "Shrink") : MovingFiles("net_rim_theme_129_*", "Shrink")
        If CityID.CheckState = CheckState.Checked Then MovingFiles("CityID*.cod", "Shrink") : MovingFiles("CityID.alx", "ShrinkALX")
        ' "BBD2*" is used as a prefix in both modes, so every .cod under Java and every .alx at
        ' the root that starts with it goes.
        If BlockBreaker.CheckState = CheckState.Checked Then MovingFiles("BBD2*.cod", "Shrink") : MovingFiles("BBD2*.alx", "ShrinkALX")
        If Bejeweled.CheckState = CheckState.Checked Then MovingFiles("DemoBTwist.cod", "Shrink") : MovingFiles("BejeweledTwist*.cod", "Shrink") : MovingFiles("BejeweledTwist.alx", "ShrinkALX")
        If Monoply.CheckState = CheckState.Checked Then MovingFiles("Monopoly*.cod", "Shrink") : MovingFiles("Monopoly*.alx", "ShrinkALX")
        If Peggle.CheckState = CheckState.Checked Then MovingFiles("Peggle*.cod", "Shrink") : MovingFiles("Peggle.alx", "ShrinkALX")
        If TheSims.CheckState = CheckState.Checked Then MovingFiles("TheSims3*.cod", "Shrink") : MovingFiles("TheSims3*.alx", "ShrinkALX")
        If Tetris.CheckState = CheckState.Checked Then MovingFiles("Tetris*.cod", "Shrink") : MovingFiles("Tetris.alx", "ShrinkALX")
        If Brickbreaker.CheckState = CheckState.Checked Then MovingFiles("*brickbreaker*.cod", "Shrink") : MovingFiles("BrickBreaker.alx", "ShrinkALX")
        If WordMole.CheckState = CheckState.Checked Then MovingFiles("*wordmole*.cod", "Shrink") : MovingFiles("WordMole.alx", "ShrinkALX")
        If Sudoku.CheckState = CheckState.Checked Then MovingFiles("Sudoku*.cod", "Shrink") : MovingFiles("Sudoku*.alx", "ShrinkALX")
        ' Texas passes two prefixes in each mode, four calls in all. The put-back mirrors this
        ' with two .cod calls and two separate root loops.
        If Texas.CheckState = CheckState.Checked Then MovingFiles("TexasPoker*.cod", "Shrink") : MovingFiles("THK2*.cod", "Shrink") : MovingFiles("THK2*.alx", "ShrinkALX") : MovingFiles("TexasPoker*.alx", "ShrinkALX")
        If Klondike.CheckState = CheckState.Checked Then MovingFiles("Klondike*.cod", "Shrink") : MovingFiles("Klondike*.alx", "ShrinkALX")
        If VcastMusic.CheckState = CheckState.Checked Then MovingFiles("VCastMusic*.cod", "Shrink") : MovingFiles("VCastMusic.alx", "ShrinkALX")
        If AppCenter.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_app_center.cod", "Shrink")
        If Backgrounds.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_medialoader_backgrounds*.cod", "Shrink") : MovingFiles("net_rim_bb_mediaOTA_backgrounds*.cod", "Shrink")
        ' "*help*.cod" takes any .cod with help anywhere in its name, whichever application it
        ' belongs to.
        If HelpFiles.CheckState = CheckState.Checked Then MovingFiles("*help*.cod", "Shrink")
        If EventLog.CheckState = CheckState.Checked Then MovingFiles("net_rim_event_log_viewer_app.cod", "Shrink")
        If OTAUpgrade.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_otaupgrade.cod", "Shrink")
        ' PassApps pairs a broad word pattern for modules with one exact .alx name.
        If PassApps.CheckState = CheckState.Checked Then MovingFiles("*password*.cod", "Shrink") : MovingFiles("PasswordKeeper.alx", "ShrinkALX")
        If SetupWiz.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_setupwizard_app.cod", "Shrink") : MovingFiles("net_rim_bb_setupwizard_images_*.cod", "Shrink")
        If SimCard.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_addressbook_simapp.cod", "Shrink") : MovingFiles("net_rim_bb_simphonebook.cod", "Shrink")
        ' VB's And evaluates both sides, so OSFolderBox.Text is read even when TTY is not ticked.
        ' Not binds tighter than And here. Contains is an ordinal, case-sensitive test: a box text
        ' with "v6.0.0" anywhere keeps the module, while "V6.0.0" would not match. The check reads
        ' the text box, not InstallDir.
        If TTY.CheckState = CheckState.Checked And Not OSFolderBox.Text.Contains("v6.0.0") Then MovingFiles("net_rim_phone_tty_enabler.cod", "Shrink")
        ' "VodafoneMusic*" has no extension in "Shrink" mode, while its .alx is named exactly for
        ' the root.
        If Vodafone.CheckState = CheckState.Checked Then MovingFiles("VodafoneMusic*", "Shrink") : MovingFiles("VodafoneMusic.alx", "ShrinkALX")
        If VAD.CheckState = CheckState.Checked Then MovingFiles("net_rim_vad*", "Shrink")
        If VNR.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_voicenotesrecorder.cod", "Shrink")
        ' VZNav also takes SMSWakeup.cod by exact name, a module whose name does not contain the
        ' option's own.
        If VZNav.CheckState = CheckState.Checked Then MovingFiles("VZNavigator.cod", "Shrink") : MovingFiles("SMSWakeup.cod", "Shrink") : MovingFiles("VZNavigator.alx", "ShrinkALX")
        ' MOD.cod and MOD.alx are exact names, so no other file starting with MOD is affected.
        If Vcast.CheckState = CheckState.Checked Then MovingFiles("MOD.cod", "Shrink") : MovingFiles("MOD.alx", "ShrinkALX")
        If Ringtones.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_medialoader_ringtones*.cod", "Shrink") : MovingFiles("net_rim_bb_medialoader_music*.cod", "Shrink")
        ' The And here evaluates all three ticks, and all three must be set.
        ' "net_rim_bb_medialoader_*.cod" then covers every medialoader .cod, including ones no
        ' single option names. net_rim_bb_medialoader_accessibility.cod goes here even when
        ' AccessOptions is not ticked.
        If Backgrounds.CheckState = CheckState.Checked And Ringtones.CheckState = CheckState.Checked And Videos.CheckState = CheckState.Checked Then MovingFiles("net_rim_bb_medialoader_*.cod", "Shrink") : MovingFiles("net_rim_bb_mediaOTA_*.cod", "Shrink")
        ' This second size call follows the last move, so the shrunk figure counts every option
        ' that ran above it.
        GetFolderSize(OSfolderPath & "\Java\", True)
        ShrinkProgressBar.Value = 100
        ' The status text and the message box both join the two size labels filled around the
        ' moves.
        ToolStripStatusLabel1.Text = "Your OS has been shrunk from " & JavaSize.Text & " to " & JavaSizeShrunk.Text & ". Launch Loader/Desktop Manager to update to your phone."
        ' MsgBox is modal, so re-enabling Shrink, launching, saving and tweeting wait until the
        ' user closes it.
        MsgBox("Your OS has been shrunk from " & JavaSize.Text & " to " & JavaSizeShrunk.Text & "!")
        ' Shrink is enabled again here, at the end of the run.
        Shrink.Enabled = True
        ' The follow-up steps run in a fixed order: loader first, then saving, then the tweet.
        ' Each hangs on its own setting, so any of them can be off alone.
        If My.Settings.AutoLoader = True Then
            LaunchLoader()
        End If
        ' Saving runs after every move and after any loader launch, so it follows the finished
        ' state of this run.
        If My.Settings.SaveSettingsOnShrink = True Then
            SaveSettingsToFile()
        End If
        If My.Settings.AutoTweet = True Then
            ' The click handler is called directly, with the TweetShrink button as sender and
            ' EventArgs.Empty. It runs the same code a user's click would, on the form's thread.
            TweetShrink_Click(TweetShrink, EventArgs.Empty)
        End If
    End Sub

    ''' <summary>
    ''' Put-back does its work at once inside the click, not through the worker. It goes by the
    ''' ticks at the time of the click, not by any record of what an earlier shrink took, so a file
    ''' moved out under an option that is now unticked stays in RemovedFiles. Each branch passes
    ''' "PutBack" with the pattern its shrink counterpart used.
    ''' </summary>
    Public Sub Putitback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Putitback.Click
        ToolStripStatusLabel1.Text = "Your OS is being put back..."
        ' The same InstallDir value the shrink used is read into a local, so both directions build
        ' the same Java and RemovedFiles paths.
        Dim OSfolderPath As String = My.Settings.InstallDir
        ' The existence of RemovedFiles is the only precondition checked. An empty folder passes
        ' and every ticked branch still runs; a missing one skips all moves and reports through
        ' the Else branch.
        If My.Computer.FileSystem.DirectoryExists(OSfolderPath & "\Java\RemovedFiles\") Then
            ' A finished shrink leaves the bar at 100, so it resets to 0 and the following 100
            ' one-step increments end at exactly 100.
            If ShrinkProgressBar.Value >= 100 Then ShrinkProgressBar.Value = 0
            ' The range is pinned to 0..100 before the loop. The loop fills the bar completely
            ' before any file moves, so the full bar does not track put-back progress.
            ShrinkProgressBar.Minimum = 0
            ShrinkProgressBar.Maximum = 100
            For i As Integer = 0 To 99
                ShrinkProgressBar.Value = ShrinkProgressBar.Value + 1
            Next
            ' The font branches pass the same prefixes as the shrink, so what a font option
            ' removed is what it restores.
            If Arial.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_font_arial*", "PutBack")
            End If
            If ArabicFont.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_font_arabic*", "PutBack")
            End If
            If Courier.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_font_courier*", "PutBack")
            End If
            If European.CheckState = CheckState.Checked Then
            End If
            If Georgia.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_font_georgia*", "PutBack")
            End If
            If Indic.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_font_indic*", "PutBack")
            End If
            If JapaneseFont.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_font_japanese*", "PutBack")
            End If
            If Misc.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_font_misc*", "PutBack")
            End If
            If Tahoma.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_font_tahoma*", "PutBack")
            End If
            If Times.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_font_times*", "PutBack")
            End If
            If Trebuchet.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_font_trebuchet*", "PutBack")
            End If
            If Verdana.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_font_verdana*", "PutBack")
            End If
            If OTTCamera.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_bb_camera*", "PutBack")
            End If
            ' Both Bluetooth patterns come back, matching the pair the shrink used.
            If OTTBluetooth.CheckState = CheckState.Checked Then
                MovingFiles("*bluetooth*", "PutBack")
                MovingFiles("net_rim_bb_BT*", "PutBack")
            End If
            If OTTVideoCamera.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_bb_videorecorder*", "PutBack")
            End If
            If DefaultDMTree.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_bb_default102DMtree.cod", "PutBack")
            End If
            If AccessOptions.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_bb_medialoader_accessibility.cod", "PutBack")
            End If
            If ATTHotSpot.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_hotspotclient_att*", "PutBack")
            End If
            If DoDCerts.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_DoDRootCerts*", "PutBack")
            End If
            If ITPolicyViewer.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_bb_itpolicyviewer*", "PutBack")
            End If
            If MemoPad.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_bb_memo_app*", "PutBack")
            End If
            If Slacker.CheckState = CheckState.Checked Then
                MovingFiles("SlackerRadio*", "PutBack")
            End If
            If Tasks.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_bb_task_app*", "PutBack")
            End If
            If SuretypeT12.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_tid_suretypeT12*", "PutBack")
            End If
            ' AppWorld restores its modules through MovingFiles, then moves its .alx from
            ' RemovedFiles to the root with an inline loop.
            If AppWorld.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_bb_appworld*", "PutBack")
                ' GetFiles with SearchTopLevelOnly looks only in RemovedFiles itself, not its
                ' subfolders. With an exact name the loop runs at most once, and with no match it
                ' does not run.
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "net_rim_bb_appworld.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    ' FileInfo is used only for the bare file name. The target is the install root
                    ' plus that name, and the True argument lets the move replace a root file of
                    ' the same name.
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            ' Backup has no module pattern, so its put-back is only the root loop for its .alx.
            If Backup.CheckState = CheckState.Checked Then
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "BackupAssistant.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            ' Movitalk restores its two exact module names first, then KodiakPTT.alx to the root.
            If Movitalk.CheckState = CheckState.Checked Then
                MovingFiles("KnJCDE.cod", "PutBack")
                MovingFiles("net_rim_bb_phone_ptt_app.cod", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "KodiakPTT.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            If YouTube.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_bb_youtube*", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "net_rim_bb_youtube.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            If Podcasts.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_bb_podcasts*", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "net_rim_bb_podcasts.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            ' The Verizon alert-tones module is restored here by exact name. It also matches the
            ' Ringtones and three-way medialoader patterns further down, so any of those branches
            ' can bring it back.
            If VZWPTT.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_bb_phone_vz_ptt*", "PutBack")
                MovingFiles("MPTT.cod", "PutBack")
                MovingFiles("net_rim_bb_medialoader_ringtones_verizon_alert_tones.cod", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "VerizonPTT.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            If MobileBackup.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_bb_nabsync*", "PutBack")
            End If
            If TeleNav.CheckState = CheckState.Checked Then
                ' The module put-back must run before this loop. "TeleNav*" also matches .cod
                ' files still in RemovedFiles, so with the two steps swapped the loop would carry
                ' TeleNav modules to the root along with the .alx. LunarCalendar, Music,
                ' MobileStock, Fetion, VVM and Gmail below rely on the same order.
                MovingFiles("TeleNav*", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "TeleNav*")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            If LunarCalendar.CheckState = CheckState.Checked Then
                MovingFiles("LunarCalendar*", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "LunarCalendar*")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            If MusicCN.CheckState = CheckState.Checked Then
                MovingFiles("Music*", "PutBack")
                ' This loop takes any RemovedFiles file starting with Music that the module call
                ' left behind, whatever its extension, and puts it at the root.
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "Music*")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            If MyFaves.CheckState = CheckState.Checked Then
                ' The MyFaves branch restores one exact module and any module ending in
                ' five_icon_library.cod.
                MovingFiles("net_rim_tmo_five.cod", "PutBack")
                MovingFiles("*five_icon_library.cod", "PutBack")
            End If
            If Stock.CheckState = CheckState.Checked Then
                MovingFiles("MobileStock*", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "MobileStock*")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            If Fetion.CheckState = CheckState.Checked Then
                MovingFiles("Fetion*", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "Fetion*")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            If Music.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_bb_medialoader_music_*", "PutBack")
            End If
            If Videos.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_bb_medialoader_video*", "PutBack")
                MovingFiles("net_rim_bb_mediaOTA_toolkit*", "PutBack") 'Needed here in case user only wants videos, doesn't remove if reversing.
            End If
            If VVM.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_bb_vvm*", "PutBack")
                ' Whatever net_rim_bb_vvm file is still in RemovedFiles after the module put-back
                ' goes to the root, not back to Java.
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "net_rim_bb_vvm*")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            ' "*_id.cod" is restored by both this branch and the Indonesian branch, so ticking
            ' either one brings those modules back.
            If RemoveLangs.CheckState = CheckState.Checked Then
                MovingFiles("*_eu.cod*", "PutBack")
                MovingFiles("*_sv.cod", "PutBack")
                MovingFiles("*_id.cod", "PutBack")
            End If
            If Romanian.CheckState = CheckState.Checked Then
                MovingFiles("*_ro.cod", "PutBack")
                MovingFiles("*romanian*.cod", "PutBack")
            End If
            If Norwegian.CheckState = CheckState.Checked Then
                MovingFiles("*_no.cod", "PutBack")
                MovingFiles("*norwegian*.cod", "PutBack")
            End If
            If Swedish.CheckState = CheckState.Checked Then
                MovingFiles("*_sw.cod", "PutBack")
                MovingFiles("*swedish*.cod", "PutBack")
            End If
            ' "*polish*" carries no extension here either, so it restores every file in
            ' RemovedFiles with polish in its name.
            If Polish.CheckState = CheckState.Checked Then
                MovingFiles("*_pl.cod", "PutBack")
                MovingFiles("*polish*", "PutBack")
            End If
            If Thai.CheckState = CheckState.Checked Then
                MovingFiles("*_th.cod", "PutBack")
                MovingFiles("*thai*.cod", "PutBack")
                MovingFiles("net_rim_tid_dynamic_transcoding_data_TIS620.cod", "PutBack")
            End If
            If Korean.CheckState = CheckState.Checked Then
                MovingFiles("*_ko.cod", "PutBack")
                MovingFiles("*korean*.cod", "PutBack")
                MovingFiles("net_rim_tid_dynamic_transcoding_data_EUC_KR.cod", "PutBack")
                MovingFiles("net_rim_tid_dynamic_transcoding_data_x_Johab.cod", "PutBack")
                MovingFiles("net_rim_tid_dynamic_transcoding_data_KSC5601.cod", "PutBack")
            End If
            If German.CheckState = CheckState.Checked Then
                MovingFiles("*german*.cod", "PutBack")
                MovingFiles("*_de.cod", "PutBack")
            End If
            If Greek.CheckState = CheckState.Checked Then
                MovingFiles("*greek*.cod", "PutBack")
                MovingFiles("*_el.cod", "PutBack")
                MovingFiles("net_rim_tid_dynamic_transcoding_data_CP1253.cod", "PutBack")
            End If
            ' Hebrew and Chinese both restore the CP1255 and CP1256 transcoding modules, so
            ' ticking either one brings them back.
            If Hebrew.CheckState = CheckState.Checked Then
                MovingFiles("*hebrew*.cod", "PutBack")
                MovingFiles("*_he_*.cod", "PutBack")
                MovingFiles("*_he.cod", "PutBack")
                MovingFiles("net_rim_tid_dynamic_transcoding_data_CP1255.cod", "PutBack")
                MovingFiles("net_rim_tid_dynamic_transcoding_data_CP1256.cod", "PutBack")
            End If
            If Hindi.CheckState = CheckState.Checked Then
                MovingFiles("*_hi.cod", "PutBack")
            End If
            ' The nine Chinese patterns match the shrink line one for one, including the two
            ' transcoding modules it shares with Hebrew.
            If Chinese.CheckState = CheckState.Checked Then
                MovingFiles("*chinese*.cod", "PutBack")
                MovingFiles("*pinyin*.cod", "PutBack")
                MovingFiles("*_zh.cod", "PutBack")
                MovingFiles("*_zh_*.cod", "PutBack")
                MovingFiles("net_rim_tid_dynamic_transcoding_data_CP1255.cod", "PutBack")
                MovingFiles("net_rim_tid_dynamic_transcoding_data_CP1256.cod", "PutBack")
                MovingFiles("net_rim_tid_dynamic_ling_data_HK*.cod", "PutBack")
                MovingFiles("net_rim_tid_dynamic_transcoding_data_Big5_HKSCS.cod", "PutBack")
                MovingFiles("net_rim_tid_dynamic_transcoding_data_EUC_CN.cod", "PutBack")
            End If
            If Czech.CheckState = CheckState.Checked Then
                MovingFiles("*czech*.cod", "PutBack")
                MovingFiles("*_cs.cod", "PutBack")
            End If
            If Hungarian.CheckState = CheckState.Checked Then
                MovingFiles("*hungarian*.cod", "PutBack")
                MovingFiles("*_hu.cod", "PutBack")
            End If
            If Turkish.CheckState = CheckState.Checked Then
                MovingFiles("*turkish*.cod", "PutBack")
                MovingFiles("*_tr.cod", "PutBack")
                MovingFiles("net_rim_tid_dynamic_transcoding_data_CP1254.cod", "PutBack")
            End If
            ' The wide "*_gb*" pattern returns every removed file containing _gb, the same set the
            ' shrink took.
            If UKEnglish.CheckState = CheckState.Checked Then
                MovingFiles("*_gb*", "PutBack")
            End If
            If Vietnamese.CheckState = CheckState.Checked Then
                MovingFiles("*vietnamese*.cod", "PutBack")
                MovingFiles("*_vi.cod", "PutBack")
            End If
            If Indonesian.CheckState = CheckState.Checked Then
                MovingFiles("*indonesian*.cod", "PutBack")
                MovingFiles("*_id.cod", "PutBack")
            End If
            If Financial.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_tid_dynamic_ling_data_financial*.cod", "PutBack")
            End If
            If Medical.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_tid_dynamic_ling_data_medical*.cod", "PutBack")
            End If
            If Legal.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_tid_dynamic_ling_data_legal*.cod", "PutBack")
            End If
            If Afrikaans.CheckState = CheckState.Checked Then
                MovingFiles("*_af.cod", "PutBack")
                MovingFiles("*afrikaans*.cod", "PutBack")
            End If
            If Arabic.CheckState = CheckState.Checked Then
                MovingFiles("*_ar.cod", "PutBack")
                MovingFiles("*arabic*.cod", "PutBack")
            End If
            If Catalan.CheckState = CheckState.Checked Then
                MovingFiles("*catalan*.cod", "PutBack")
                MovingFiles("*_ca.cod", "PutBack")
            End If
            If French.CheckState = CheckState.Checked Then
                MovingFiles("*french*.cod", "PutBack")
                MovingFiles("*_fr.cod", "PutBack")
            End If
            ' The three Spanish patterns come back in the same order as the shrink. The _es_MX
            ' form needs its own pattern because "*_es.cod" does not cover it.
            If Spanish.CheckState = CheckState.Checked Then
                MovingFiles("*spanish*.cod", "PutBack")
                MovingFiles("*_es.cod", "PutBack")
                MovingFiles("*_es_MX.cod", "PutBack")
            End If
            If Portuguese.CheckState = CheckState.Checked Then
                MovingFiles("*portuguese*.cod", "PutBack")
                MovingFiles("*_pt.cod", "PutBack")
                MovingFiles("*_pt_br.cod", "PutBack")
            End If
            If Dutch.CheckState = CheckState.Checked Then
                MovingFiles("*dutch*.cod", "PutBack")
                MovingFiles("*_du.cod", "PutBack")
                MovingFiles("*_nl.cod", "PutBack")
            End If
            If Danish.CheckState = CheckState.Checked Then
                MovingFiles("*danish*.cod", "PutBack")
                MovingFiles("*_da.cod", "PutBack")
            End If
            If Galician.CheckState = CheckState.Checked Then
                MovingFiles("*galician*.cod", "PutBack")
                MovingFiles("*_gl.cod", "PutBack")
            End If
            If Italian.CheckState = CheckState.Checked Then
                MovingFiles("*italian*.cod", "PutBack")
                MovingFiles("*_it.cod", "PutBack")
            End If
            ' Japanese restores its word and code patterns plus three transcoding modules by exact
            ' name.
            If Japanese.CheckState = CheckState.Checked Then
                MovingFiles("*japanese*.cod", "PutBack")
                MovingFiles("*_ja.cod", "PutBack")
                MovingFiles("net_rim_tid_dynamic_transcoding_data_Shift_JIS.cod", "PutBack")
                MovingFiles("net_rim_tid_dynamic_transcoding_data_EUC_JP.cod", "PutBack")
                MovingFiles("net_rim_tid_dynamic_transcoding_data_ISO_2022_JP.cod", "PutBack")
            End If
            If Russian.CheckState = CheckState.Checked Then
                MovingFiles("*russian*.cod", "PutBack")
                MovingFiles("*_ru.cod", "PutBack")
                MovingFiles("net_rim_tid_dynamic_transcoding_data_CP1251.cod", "PutBack")
                MovingFiles("net_rim_tid_dynamic_transcoding_data_KOI8_R.cod", "PutBack")
            End If
            If SMime.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_bb_smime*.cod", "PutBack")
            End If
            If BBM.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_bb_qm_peer*.cod", "PutBack")
                MovingFiles("net_rim_bb_qm_lib_barcode.cod", "PutBack")
                MovingFiles("net_rim_bb_qm_api.cod", "PutBack")
                MovingFiles("net_rim_bbgroup*.cod", "PutBack")
            End If
            ' BBMaps restores the lbs and gas modules and every net_rim_bb_maps file regardless of
            ' extension.
            If BBMaps.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_bb_lbs*.cod", "PutBack")
                MovingFiles("net_rim_bb_gas.cod", "PutBack")
                MovingFiles("net_rim_bb_maps*", "PutBack")
            End If
            ' Each messaging and social branch restores its .cod files through MovingFiles, then
            ' moves its .alx to the root with a loop on the same pattern the shrink used.
            If AIM.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_bb_qm_aim*.cod", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "aim.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            If Feeds.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_bb_feeds*.cod", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*bb_feeds.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            If Gmail.CheckState = CheckState.Checked Then
                MovingFiles("*gmail*.cod", "PutBack")
                ' "*gmail*" in the root loop has no extension. Any file left in RemovedFiles with
                ' gmail in its name after the module call goes to the root.
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*gmail*")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            If Google.CheckState = CheckState.Checked Then
                MovingFiles("*google*.cod", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "GoogleTalk.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            If ICQ.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_bb_qm_icq*.cod", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "icq.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            If MSN.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_bb_qm_msn*.cod", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "WindowsLiveMessenger.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            If MySpace.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_bb_myspace*.cod", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*myspace.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            If Twitter.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_bb_twitter*.cod", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*twitter.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            If Yahoo.CheckState = CheckState.Checked Then
                MovingFiles("*yahoo*.cod", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "YahooMessenger.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            If Facebook.CheckState = CheckState.Checked Then
                MovingFiles("*facebook*.cod", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "Facebook.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            If Flickr.CheckState = CheckState.Checked Then
                MovingFiles("*flickr*.cod", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "Flickr.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            ' RemoveDocsToGo brings back all four prefixes and DocumentsToGo47.alx. The three
            ' single-part branches after it restore only their own .cod files.
            If RemoveDocsToGo.CheckState = CheckState.Checked Then
                MovingFiles("DocsToGo*.cod", "PutBack")
                MovingFiles("SheetToGo*.cod", "PutBack")
                MovingFiles("SlideshowToGo*.cod", "PutBack")
                MovingFiles("WordToGo*.cod", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "DocumentsToGo47.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            If SheetToGo.CheckState = CheckState.Checked Then
                MovingFiles("SheetToGo*.cod", "PutBack")
            End If
            If SlideshowsToGo.CheckState = CheckState.Checked Then
                MovingFiles("SlideshowToGo*.cod", "PutBack")
            End If
            If WordToGo.CheckState = CheckState.Checked Then
                MovingFiles("WordToGo*.cod", "PutBack")
            End If
            ' The 22 theme prefixes match the shrink list exactly, so a theme removed under this
            ' option comes back under the same tick.
            If Themes.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_theme_bell*", "PutBack")
                MovingFiles("net_rim_theme_vodafone*", "PutBack")
                MovingFiles("net_rim_theme_telekom*", "PutBack")
                MovingFiles("net_rim_theme_att*", "PutBack")
                MovingFiles("net_rim_theme_orange*", "PutBack")
                MovingFiles("net_rim_theme_rogers*", "PutBack")
                MovingFiles("net_rim_theme_telefonica*", "PutBack")
                MovingFiles("net_rim_theme_tim*", "PutBack")
                MovingFiles("net_rim_theme_tmobile*", "PutBack")
                MovingFiles("net_rim_theme_wind*", "PutBack")
                MovingFiles("net_rim_theme_100_*", "PutBack")
                MovingFiles("net_rim_theme_102a_*", "PutBack")
                MovingFiles("net_rim_theme_104_*", "PutBack")
                MovingFiles("net_rim_theme_105_*", "PutBack")
                MovingFiles("net_rim_theme_107_*", "PutBack")
                MovingFiles("net_rim_theme_109_*", "PutBack")
                MovingFiles("net_rim_theme_114_*", "PutBack")
                MovingFiles("net_rim_theme_115_*", "PutBack")
                MovingFiles("net_rim_theme_119_*", "PutBack")
                MovingFiles("net_rim_theme_120_*", "PutBack")
                MovingFiles("net_rim_theme_125_*", "PutBack")
                MovingFiles("net_rim_theme_129_*", "PutBack")
            End If
            If CityID.CheckState = CheckState.Checked Then
                MovingFiles("CityID*.cod", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "CityID.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            ' BlockBreaker's .alx loop uses the prefix with a wildcard, so more than one BBD2 .alx
            ' can be moved to the root.
            If BlockBreaker.CheckState = CheckState.Checked Then
                MovingFiles("BBD2*.cod", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "BBD2*.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            If Bejeweled.CheckState = CheckState.Checked Then
                MovingFiles("DemoBTwist.cod", "PutBack")
                MovingFiles("BejeweledTwist*.cod", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "BejeweledTwist.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            If Monoply.CheckState = CheckState.Checked Then
                MovingFiles("Monopoly*.cod", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "Monopoly*.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            If Peggle.CheckState = CheckState.Checked Then
                MovingFiles("Peggle*.cod", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "Peggle.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            If TheSims.CheckState = CheckState.Checked Then
                MovingFiles("TheSims3*.cod", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "TheSims3*.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            If Tetris.CheckState = CheckState.Checked Then
                MovingFiles("Tetris*.cod", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "Tetris.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            If Brickbreaker.CheckState = CheckState.Checked Then
                MovingFiles("*brickbreaker*.cod", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "BrickBreaker.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            If WordMole.CheckState = CheckState.Checked Then
                MovingFiles("*wordmole*.cod", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "WordMole.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            If Sudoku.CheckState = CheckState.Checked Then
                MovingFiles("Sudoku*.cod", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "Sudoku*.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            ' Texas restores two module prefixes, then runs one root loop per .alx prefix. A file
            ' matching both prefixes would be found only by the first loop, since it is gone by
            ' the second.
            If Texas.CheckState = CheckState.Checked Then
                MovingFiles("TexasPoker*.cod", "PutBack")
                MovingFiles("THK2*.cod", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "THK2*.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "TexasPoker*.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            If Klondike.CheckState = CheckState.Checked Then
                MovingFiles("Klondike*.cod", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "Klondike*.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            If VcastMusic.CheckState = CheckState.Checked Then
                MovingFiles("VCastMusic*.cod", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "VCastMusic.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            If AppCenter.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_bb_app_center.cod", "PutBack")
            End If
            If Backgrounds.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_bb_medialoader_backgrounds*.cod", "PutBack")
                MovingFiles("net_rim_bb_mediaOTA_backgrounds*.cod", "PutBack")
            End If
            If HelpFiles.CheckState = CheckState.Checked Then
                ' "*help*.cod" restores any removed .cod with help in its name, the same broad set
                ' the shrink took.
                MovingFiles("*help*.cod", "PutBack")
            End If
            If EventLog.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_event_log_viewer_app.cod", "PutBack")
            End If
            If OTAUpgrade.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_bb_otaupgrade.cod", "PutBack")
            End If
            If PassApps.CheckState = CheckState.Checked Then
                MovingFiles("*password*.cod", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "PasswordKeeper.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            If SetupWiz.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_bb_setupwizard_app.cod", "PutBack")
                MovingFiles("net_rim_bb_setupwizard_images_*.cod", "PutBack")
            End If
            If SimCard.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_bb_addressbook_simapp.cod", "PutBack")
                MovingFiles("net_rim_bb_simphonebook.cod", "PutBack")
            End If
            ' The empty branch for a box text containing "v6.0.0" mirrors the shrink's test, so a
            ' module the shrink kept is not looked for here.
            If TTY.CheckState = CheckState.Checked Then
                If OSFolderBox.Text.Contains("v6.0.0") Then
                Else
                    MovingFiles("net_rim_phone_tty_enabler.cod", "PutBack")
                End If
            End If
            If Vodafone.CheckState = CheckState.Checked Then
                MovingFiles("VodafoneMusic*", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "VodafoneMusic.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            If VAD.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_vad*", "PutBack")
            End If
            If VNR.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_bb_voicenotesrecorder.cod", "PutBack")
            End If
            If VZNav.CheckState = CheckState.Checked Then
                MovingFiles("VZNavigator.cod", "PutBack")
                MovingFiles("SMSWakeup.cod", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "VZNavigator.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            If Vcast.CheckState = CheckState.Checked Then
                MovingFiles("MOD.cod", "PutBack")
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(OSfolderPath & "\Java\RemovedFiles\", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "MOD.alx")
                    Dim objInfo As New System.IO.FileInfo(foundFile)
                    My.Computer.FileSystem.MoveFile(foundFile, OSfolderPath & "\" & objInfo.Name, True)
                Next
            End If
            ' Ringtones restores its own modules and the medialoader music .cod files it removed.
            If Ringtones.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_bb_medialoader_ringtones*.cod", "PutBack")
                MovingFiles("net_rim_bb_medialoader_music*.cod", "PutBack") 'This is for ringtones, for video you need the alx
            End If
            ' With Backgrounds, Ringtones and Videos all ticked, the two wide patterns return
            ' every remaining medialoader and mediaOTA .cod file. That includes ones no single
            ' option names, matching what the shrink's three-way case took.
            If Backgrounds.CheckState = CheckState.Checked And Ringtones.CheckState = CheckState.Checked And Videos.CheckState = CheckState.Checked Then
                MovingFiles("net_rim_bb_medialoader_*.cod", "PutBack")
                MovingFiles("net_rim_bb_mediaOTA_*.cod", "PutBack")
            End If
            ' Here the message box comes first and the status line changes only after it is
            ' closed, the reverse of the shrink's closing order.
            MsgBox("Your OS has been put back.")
            ToolStripStatusLabel1.Text = "Your OS has been put back. Launch Loader/Desktop Manager to update to your phone."
        Else
            ' Without RemovedFiles nothing was moved and the bar is left untouched. The same text
            ' goes to the box and the status line.
            MsgBox("No RemovedFiles folder to restore.")
            ToolStripStatusLabel1.Text = "No RemovedFiles folder to restore."
        End If


    End Sub


End Class
