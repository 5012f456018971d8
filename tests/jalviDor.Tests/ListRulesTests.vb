
''' <summary>Rules that the list and the files rest on.</summary>
Public Class ListRulesTests

    <Fact>
    Public Sub FillListView_StopsReadingAFileAtASectionOrALineWithoutEquals()
        ' plain.sss is read only up to the line without an equals sign, so user=late never shows;
        ' mns.sss starts with a section line, so nothing past its name is read.
        NewLib({"plain.sss", "SatelliteAppln=1028", "dsn=syncdb2", "no equals sign", "user=late"},
               {"mns.sss", "[SMS]", "SatelliteAppln=4009", "dsn=syncdb1"})
        WithSelector(Sub(f)
                         Dim oPlain As ListViewItem = f.LVConfig.FindItemWithText("plain.sss")
                         Dim oMnS As ListViewItem = f.LVConfig.FindItemWithText("mns.sss")
                         ' 1028 is shown as its application name, followed by the dsn and then
                         ' empty columns.
                         Assert.Equal({"plain.sss", "DORVODOR Service Scheduler", "syncdb2", "", "", "", ""},
                                      oPlain.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))
                         Assert.False(oPlain.Font.Bold)
                         ' Only the file that starts with a section line is shown bold, with its
                         ' name as its only column.
                         Assert.True(oMnS.Font.Bold)
                         Assert.Equal(1, oMnS.SubItems.Count)
                     End Sub)
    End Sub

    <Fact>
    Public Sub Password_EncodingIsItsOwnInverse()
        ' The asserted pair is syncpw and rxobqv, the password that the configurations in
        ' MergeAndSplitTests keep.
        Assert.Equal("rxobqv", EncodePWD("syncpw"))
        Assert.Equal("syncpw", DecodePWD(EncodePWD("syncpw")))
    End Sub
End Class
