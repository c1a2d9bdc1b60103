Imports System.Text

' Start, trial, settings dialogs and the help menu, and the rules they rest on.
Public Class StartTests

    Public Sub New()
        ' Removing the ini makes every test start from default settings, with no trial start day
        ' on record.
        If File.Exists(IniFile) Then File.Delete(IniFile)
        NewDatabase()
    End Sub

    <Fact>
    Public Sub Trial_opens_the_main_window_and_counts_from_the_first_start()
        ' Without manual.pdf, the help manual menu is expected to be disabled.
        File.Delete(Path.Combine(Get_AppPath2(), "manual.pdf"))
        Dim f As frmMain = StartMain()
        Try
            Assert.Equal(0, intUserComplet)
            Assert.EndsWith(" - 試用中", f.Text)
            Assert.False(f.mnuHelpManual.Enabled)
            Dim sb As New StringBuilder(256)
            ' The first start records today's date as StartDay, in yyyy/MM/dd form.
            GetPrivateProfileString("Trial", "StartDay", "", sb, 256, IniFile)
            Assert.Equal(Date.Today.ToString("yyyy/MM/dd"), sb.ToString)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Later_start_counts_from_the_first_start_and_ends_after_the_last_day()
        intFreeDay = 20
        ' With intFreeDay 20, a start 19 days ago leaves 20 - 19 = 1 day. At 20 days ago none is
        ' left, and the trial button is disabled.
        WritePrivateProfileString("Trial", "StartDay", Date.Today.AddDays(-19).ToString("yyyy/MM/dd"), IniFile)
        Using f As New frmKariPass7
            f.Show()
            Assert.Contains("残りは 1 日", f.lbNokori.Text)
            Assert.True(f.cmdTrial.Enabled)
        End Using
        WritePrivateProfileString("Trial", "StartDay", Date.Today.AddDays(-20).ToString("yyyy/MM/dd"), IniFile)
        Using f As New frmKariPass7
            f.Show()
            Assert.False(f.cmdTrial.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Registration_is_refused_and_the_dialog_stays_until_end()
        intFreeDay = 20
        ' The answers come in order: the refused password, then OK on its error message, then
        ' cmdEnd on the same dialog once it stays open. That makes three dialogs and leaves
        ' intUserComplet at -1.
        Using answerer As New DialogAnswerer(Sub(d)
                                                 CType(d, frmKariPass7).txtPassword.Text = "LM-1234-5678"
                                                 CType(d, frmKariPass7).cmdRegist.PerformClick()
                                             End Sub,
                                             DialogAnswerer.OK,
                                             Sub(d) CType(d, frmKariPass7).cmdEnd.PerformClick())
            Using f As New frmKariPass7
                f.ShowDialog()
            End Using
            Assert.Equal({"パスワードが正しくありません。"}, answerer.Messages)
            Assert.Equal(3, answerer.Dialogs.Count)
        End Using
        Assert.Equal(-1, intUserComplet)
    End Sub

    <Fact>
    Public Sub ORCA_API_settings_are_saved_by_the_dialog_and_read_back()
        Get_Sys_ORCAAPI()
        ' With no ini, the defaults are expected: localhost, port 8000, interval 10.
        Assert.Equal({"localhost", "8000", "10"}, {strORCA_HOST, strORCA_PORT, intORCA_API_Interval.ToString})
        Using f As New frmOption_ORCA_API
            f.Show()
            f.txtHostName.Text = "127.0.0.1"
            f.txtInterval.Text = "5"
            Raise(f, "cmdSave_Click")
        End Using
        ' The host is cleared so that reading it back proves the value came from the ini. The
        ' port, never edited, is still expected to be 8000.
        strORCA_HOST = ""
        Get_Sys_ORCAAPI()
        Assert.Equal({"127.0.0.1", "8000", "5"}, {strORCA_HOST, strORCA_PORT, intORCA_API_Interval.ToString})
    End Sub

    <Fact>
    Public Sub ORCA_API_settings_with_an_interval_that_is_no_number_save_nothing()
        Get_Sys_ORCAAPI()
        Using f As New frmOption_ORCA_API
            f.Show()
            f.txtHostName.Text = "orca-server"
            f.txtInterval.Text = "abc"
            Raise(f, "cmdSave_Click")
            ' An interval that is not a number keeps the dialog open and writes nothing, so the
            ' ini deleted in the constructor stays absent.
            Assert.True(f.Visible)
        End Using
        Assert.False(File.Exists(IniFile))
    End Sub

    <Fact>
    Public Sub Options_are_saved_and_read_back_with_tick_mark_default()
        Get_Sys()
        ' With no ini, the tick character defaults to "レ", and frmOption shows the same value.
        Assert.Equal("レ", strCheckChar)
        Using f As New frmOption
            f.Show()
            Assert.Equal("レ", f.txtCheckChar.Text)
            f.txtName.Text = "みどり内科クリニック"
            f.txtDoctor2.Text = "緑川 二郎"
            f.txtCheckChar.Text = "○"
            Raise(f, "cmdSave_Click")
        End Using
        ' The name is cleared so that Get_Sys must restore it from the saved settings.
        strHospitalName = ""
        Get_Sys()
        Assert.Equal({"みどり内科クリニック", "緑川 二郎", "○"}, {strHospitalName, strHospitalDoctor2, strCheckChar})
    End Sub

    <Fact>
    Public Sub About_shows_title_and_version()
        Using f As New frmAbout2
            f.Show()
            ' The running exe's title and version (the test runner's here).
            Dim exe As Reflection.Assembly = Reflection.Assembly.GetEntryAssembly()
            Assert.Equal(exe.GetCustomAttributes(GetType(Reflection.AssemblyTitleAttribute), False).Cast(Of Reflection.AssemblyTitleAttribute).First.Title, f.lbTitle.Text)
            Assert.Equal("バージョン " & exe.GetName.Version.ToString, f.lbVersion.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Ini_read_gives_default_for_missing_file_section_or_key_and_write_replaces_in_place()
        Dim sb As New StringBuilder(256)
        ' With no file, the default "def" is copied, and 3 is its length.
        Assert.Equal(3, GetPrivateProfileString("Option", "API_PORT", "def", sb, 256, IniFile))
        WritePrivateProfileString("Option", "API_HOST", "a", IniFile)
        WritePrivateProfileString("Other", "API_HOST", "b", IniFile)
        ' Writing an existing key again replaces it where it stands. The file keeps one line per
        ' key, in first-written order, as checked at the end.
        Assert.NotEqual(0, WritePrivateProfileString("Option", "API_HOST", "c", IniFile))
        GetPrivateProfileString("Option", "API_HOST", "", sb, 256, IniFile)
        Assert.Equal("c", sb.ToString)
        GetPrivateProfileString("Other", "API_HOST", "", sb, 256, IniFile)
        Assert.Equal("b", sb.ToString)
        GetPrivateProfileString("Option", "None", "def", sb, 256, IniFile)
        Assert.Equal("def", sb.ToString)
        Assert.Equal({"[Option]", "API_HOST=c", "[Other]", "API_HOST=b"}, File.ReadAllLines(IniFile))
    End Sub

    <Fact>
    Public Sub Wareki_changes_era_on_each_first_day()
        ' Each era starts on its first day, and the day before still belongs to the previous era:
        ' Taisho 1912/07/30, Showa 1926/12/25, Heisei 1989/01/08, Reiwa 2019/05/01.
        Assert.Equal("M45/07/29", Convert_Date_Wareki(#7/29/1912#, 3))
        Assert.Equal("T01/07/30", Convert_Date_Wareki(#7/30/1912#, 3))
        Assert.Equal("T15/12/24", Convert_Date_Wareki(#12/24/1926#, 3))
        Assert.Equal("S01/12/25", Convert_Date_Wareki(#12/25/1926#, 3))
        Assert.Equal("S64/01/07", Convert_Date_Wareki(#1/7/1989#, 3))
        Assert.Equal("H01/01/08", Convert_Date_Wareki(#1/8/1989#, 3))
        Assert.Equal("H31/04/30", Convert_Date_Wareki(#4/30/2019#, 3))
        Assert.Equal("R01/05/01", Convert_Date_Wareki(#5/1/2019#, 3))
        ' For a current date, the text is expected to parse back to the same day.
        Assert.Equal(#3/15/2024#, Date.Parse(Convert_Date_Wareki(#3/15/2024#, 3)))
    End Sub

    <Fact>
    Public Sub Age_counts_full_years_from_the_birthday()
        ' Only full years count: from 1950/04/01, 2024/03/31 is 73 and the birthday itself gives
        ' 74.
        Assert.Equal(73, Age(#4/1/1950#, #3/31/2024#))
        Assert.Equal(74, Age(#4/1/1950#, #4/1/2024#))
    End Sub

    <Fact>
    Public Sub Byte_cuts_stop_at_the_end_of_the_text()
        ' Each kanji counts as two bytes. "山田" is 4 bytes, so asking for 6 gives the whole text
        ' and 2 gives "山". MidB from byte 3 returns the remaining 3 bytes, "田a".
        Assert.Equal("山田", GARROLIO_LeftB("山田", 6))
        Assert.Equal("山", GARROLIO_LeftB("山田", 2))
        Assert.Equal("田a", GARROLIO_MidB("山田a", 3, 6))
    End Sub

End Class
