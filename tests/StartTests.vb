''' <summary>
''' Checks that starting the program fetches the 17_* settings files into the settings folder and
''' fills MJ_pram's sizes, fee entries, shop name and shop_cose from them.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub Start_fetches_and_reads_the_settings_files()
        ' Deleting any earlier copies first means the later file check proves a fresh fetch.
        For Each f As String In Directory.GetFiles(Ready().DataDir, "17_*.dat")
            File.Delete(Path.Combine(My.Settings.setting_fld, Path.GetFileName(f)))
        Next
        StartProgram()
        Assert.True(File.Exists(Path.Combine(My.Settings.setting_fld, "17_size.dat")))
        Assert.Equal({"L", "2L"}, MJ_pram.size_list.Select(Function(s) s.name).ToArray())
        Assert.Equal(1.43, MJ_pram.size_list(0).Hiritsu)
        Assert.Equal({"宅配便", "店頭受取"}, MJ_pram.soryo.Select(Function(s) s.name).ToArray())
        Assert.Equal(47, MJ_pram.soryo(0).pref.Length)
        Assert.Equal("フォトショップ見本店", MJ_pram.Shop_info.Shop_name)
        Assert.Equal(2, MJ_pram.shop_cose)
    End Sub
End Class
