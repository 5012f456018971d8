Imports System.Reflection

''' <summary>
''' The configuration selector's jobs: start, refresh, new, edit, delete, rename, about, view
''' toggles and exit, each through the program's own forms on files written to lib.
''' </summary>
Public Class SelectorTests

    ' "syncpw" as the files keep it (EncodePWD).
    Friend Shared ReadOnly Alpha As String() = {"alpha.sss", "SatelliteAppln=4009", "ldbp=1", "dsn=syncdb1", "database=syncdb1",
        "user=sync", "savepass=1", "password=rxobqv", "owbuscomponent=cn=sms, o=root", "logdirectory=log", "webdirectory=" & AppDir}
    ''' <summary>
    ''' Unlike Alpha, this file has no logdirectory or webdirectory line. As with Alpha, the first
    ''' element is the file name and NewLib writes the rest as the file's lines.
    ''' </summary>
    Friend Shared ReadOnly Beta As String() = {"beta.sss", "SatelliteAppln=1028", "ldbp=2", "dsn=syncdb2", "database=syncdb2",
        "user=sync", "savepass=1", "password=rxobqv", "owbuscomponent=cn=ss, o=root"}

    ''' <summary>
    ''' Sorting by text lets the assertions compare against a fixed order, whatever order the list
    ''' view shows.
    ''' </summary>
    Friend Shared Function Rows(ByVal f As frmConfigurationSelector) As String()
        Return f.LVConfig.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).OrderBy(Function(s) s).ToArray()
    End Function

    Private Shared Function Cells(ByVal f As frmConfigurationSelector, ByVal sRow As String) As String()
        ' First throws if no row has this text, so asking for a missing row fails the test.
        Dim oRow As ListViewItem = f.LVConfig.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = sRow)
        Return oRow.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text).ToArray()
    End Function

    <Fact>
    Public Sub Start_ShowsTheSplashThenTheConfigurationsOfLib()
        ' Of the four files, only the three ending in .sss should become rows. mns.sss is listed
        ' even though it starts with a section line, and notes.txt is not.
        NewLib(Alpha, Beta, {"mns.sss", "[SMS]", "dsn=syncdb1"}, {"notes.txt", "dsn=x"})
        Run(Sub()
                ' This is the default instance from My.Forms, which ResetForms clears afterwards
                ' so the next test gets a new form.
                Dim f As frmConfigurationSelector = Global.jalviDor.My.MyProject.Forms.frmConfigurationSelector
                Dim sFirstWindow As String = Nothing
                ' Showing the selector opens the splash as a modal window first. Its type is
                ' recorded and it is closed at once, so the list can load.
                Answering(Sub() f.Show(), Sub(s)
                                              sFirstWindow = s.GetType().Name
                                              s.Close()
                                          End Sub)
                Try
                    Assert.Equal("frmSplash", sFirstWindow)
                    Assert.Equal({"File Name", "Application", "DSN", "Database", "User", "OW Bus Component", "Log Directory"},
                                 f.LVConfig.Columns.Cast(Of ColumnHeader)().Select(Function(c) c.Text))
                    Assert.Equal({"alpha.sss", "beta.sss", "mns.sss"}, Rows(f))
                    ' Cells returns the file name followed by the six columns above. Password,
                    ' savepass and webdirectory have no column, so they don't appear.
                    Assert.Equal({"alpha.sss", "DORVODOR Mobile Service", "syncdb1", "syncdb1", "sync", "cn=sms, o=root", "log"}, Cells(f, "alpha.sss"))
                    ' The Application column is derived from SatelliteAppln, so Beta's different
                    ' code must show a different application name.
                    Assert.Equal("DORVODOR Service Scheduler", Cells(f, "beta.sss")(1))
                Finally
                    ' This is in Finally so a failed assert still drops the forms before the next
                    ' test.
                    ResetForms()
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub Refresh_ListsNewFilesAndKeepsTheSelectedOne()
        NewLib(Alpha, Beta)
        WithSelector(Sub(f)
                         SelectRows(f, "beta.sss")
                         ' Keys in another order, and a column (database) left out.
                         File.WriteAllLines(Path.Combine(LibDir, "gamma.sss"), {"user=sync", "dsn=syncdb1", "SatelliteAppln=4010"})
                         f.mnuRefresh.PerformClick()
                         Assert.Equal({"alpha.sss", "beta.sss", "gamma.sss"}, Rows(f))
                         Assert.Equal({"gamma.sss", "DORVODOR eService", "syncdb1", "", "sync", "", ""}, Cells(f, "gamma.sss"))
                         ' After the refresh, the selection set before it must still be on
                         ' beta.sss.
                         Assert.Equal({"beta.sss"}, f.LVConfig.SelectedItems.Cast(Of ListViewItem)().Select(Function(i) i.Text))
                         ' The program's path may use backslashes. Replacing them lets GetFullPath
                         ' resolve it where "/" is the separator, so it can be compared with
                         ' LibDir.
                         Assert.Equal(Path.Combine(LibDir, "beta.sss"), Path.GetFullPath(strConfigFileNameWithPath.Replace("\", "/")))
                     End Sub)
    End Sub

    <Fact>
    Public Sub New_WritesTheEnteredConfigurationUnderTheNameGiven()
        NewLib(Alpha)
        WithSelector(Sub(f)
                         ' Two modal windows come in order: the edit form, then, after OK, an
                         ' input box for the file name. Each is given the answer in its position.
                         Answering(Sub() f.mnuNew.PerformClick(),
                                   Sub(w)
                                       Dim e As frmEditConfiguration = DirectCast(w, frmEditConfiguration)
                                       ' Index 1 in both combos is expected to write
                                       ' SatelliteAppln=1028 and ldbp=2 as the first lines of the
                                       ' file.
                                       e.ComboApplication.SelectedIndex = 1
                                       e.ComboPlatform.SelectedIndex = 1
                                       e.txtdsn.Text = "syncdb2"
                                       e.txtusername.Text = "sync"
                                       e.txtpassword.Text = "syncpw"
                                       e.ChkSavePass.Checked = True
                                       e.cmdOK.PerformClick()
                                   End Sub,
                                   Type("gamma"))
                         Dim sLines As String() = LibFile("gamma.sss")
                         Assert.Equal({"SatelliteAppln=1028", "ldbp=2", "dsn=syncdb2"}, sLines.Take(3))
                         Assert.Contains("user=sync", sLines)
                         ' The plain "syncpw" typed must be stored in the encoded form Alpha uses.
                         Assert.Contains("password=rxobqv", sLines)
                         Assert.Equal({"alpha.sss", "gamma.sss"}, Rows(f))
                     End Sub)
    End Sub

    <Fact>
    Public Sub Edit_LoadsTheFileAndSavesTheChangeBack()
        NewLib(Alpha)
        WithSelector(Sub(f)
                         SelectRows(f, "alpha.sss")
                         Dim sLoaded As String() = Nothing
                         Answering(Sub() f.mnuUpdate.PerformClick(),
                                   Sub(w)
                                       Dim e As frmEditConfiguration = DirectCast(w, frmEditConfiguration)
                                       ' The form is expected to show the password decoded
                                       ' ("syncpw") and the bus component in txtconnection.
                                       sLoaded = {e.ComboApplication.Text, e.txtdsn.Text, e.txtpassword.Text, e.txtconnection.Text}
                                       e.txtdsn.Text = "syncdb3"
                                       e.cmdOK.PerformClick()
                                   End Sub)
                         Assert.Equal({"DORVODOR Mobile Service", "syncdb1", "syncpw", "cn=sms, o=root"}, sLoaded)
                         Dim sLines As String() = LibFile("alpha.sss")
                         Assert.Contains("dsn=syncdb3", sLines)
                         Assert.Contains("SatelliteAppln=4009", sLines)
                         ' Saving must keep the unedited keys and re-encode the password rather
                         ' than drop them.
                         Assert.Contains("password=rxobqv", sLines)
                         Assert.Equal("syncdb3", Cells(f, "alpha.sss")(2))
                         ' A change of the database machine alone is saved too.
                         SelectRows(f, "alpha.sss")
                         Answering(Sub() f.mnuUpdate.PerformClick(),
                                   Sub(w)
                                       Dim e As frmEditConfiguration = DirectCast(w, frmEditConfiguration)
                                       e.txtmachine.Text = "dbhost"
                                       e.cmdOK.PerformClick()
                                   End Sub)
                         ' A new key is written for the machine, even though Alpha had no such
                         ' line.
                         Assert.Contains("dbmachinename=dbhost", LibFile("alpha.sss"))
                     End Sub)
    End Sub

    <Fact>
    Public Sub Edit_MobileServiceWithoutWebDirectory_IsRefusedAndNothingIsWritten()
        NewLib(Alpha)
        WithSelector(Sub(f)
                         SelectRows(f, "alpha.sss")
                         Dim sShown As List(Of String) =
                             Answering(Sub() f.mnuUpdate.PerformClick(),
                                       Sub(w)
                                           Dim e As frmEditConfiguration = DirectCast(w, frmEditConfiguration)
                                           e.txtwebdirectory.Text = ""
                                           e.cmdOK.PerformClick()
                                           e.cmdCancel.PerformClick()
                                       End Sub,
                                       Click("OK"))
                         Assert.Equal({"Please enter the web directory."}, sShown)
                         ' Skip(1) drops the file name, so the file must be unchanged line for
                         ' line.
                         Assert.Equal(Alpha.Skip(1), LibFile("alpha.sss"))
                     End Sub)
    End Sub

    <Fact>
    Public Sub Delete_RemovesTheFileOnlyWhenConfirmed()
        NewLib(Alpha, Beta)
        WithSelector(Sub(f)
                         SelectRows(f, "beta.sss")
                         ' Answering "No" must leave the file in place. The only window is the
                         ' confirmation box, whose text is returned.
                         Dim sAsked As List(Of String) = Answering(Sub() f.mnuDelete.PerformClick(), Click("No"))
                         Assert.Equal({"Delete the selected configuration?"}, sAsked)
                         Assert.True(File.Exists(Path.Combine(LibDir, "beta.sss")))
                         Answering(Sub() f.mnuDelete.PerformClick(), Click("Yes"))
                         Assert.False(File.Exists(Path.Combine(LibDir, "beta.sss")))
                         Assert.Equal({"alpha.sss"}, Rows(f))
                     End Sub)
    End Sub

    ''' <summary>Ends an inline edit of the selected row's label with the text typed.</summary>
    Private Shared Sub EndLabelEdit(ByVal f As frmConfigurationSelector, ByVal sTyped As String)
        ' Invoking the protected OnAfterLabelEdit raises AfterLabelEdit as if the user had
        ' finished typing. It reads SelectedIndices(0), so a row must be selected first.
        GetType(ListView).GetMethod("OnAfterLabelEdit", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(f.LVConfig, {New LabelEditEventArgs(f.LVConfig.SelectedIndices(0), sTyped)})
    End Sub

    <Fact>
    Public Sub Rename_MovesTheFileAndRefusesANameInUse()
        NewLib(Alpha, Beta)
        WithSelector(Sub(f)
                         SelectRows(f, "alpha.sss")
                         EndLabelEdit(f, "omega")
                         Assert.True(File.Exists(Path.Combine(LibDir, "omega.sss")))
                         Assert.False(File.Exists(Path.Combine(LibDir, "alpha.sss")))

                         SelectRows(f, "beta.sss")
                         ' omega.sss already exists after the first rename, so this rename must be
                         ' refused with one message box. Only the count of messages is checked,
                         ' not their text.
                         Dim sShown As List(Of String) = Answering(Sub() EndLabelEdit(f, "omega"), Click("OK"))
                         Assert.Single(sShown)
                         ' The refused rename must not overwrite omega.sss or move beta.sss; both
                         ' keep their original lines.
                         Assert.Equal(Alpha.Skip(1), LibFile("omega.sss"))
                         Assert.Equal(Beta.Skip(1), LibFile("beta.sss"))
                     End Sub)
    End Sub

    <Fact>
    Public Sub About_ShowsTheApplicationName()
        NewLib()
        WithSelector(Sub(f)
                         Dim sTitle As String = Nothing
                         Answering(Sub() f.mnuAbout.PerformClick(),
                                   Sub(w)
                                       sTitle = DirectCast(w, frmAbout).lblTitle.Text
                                       ' The answer must close the About box itself, or the modal
                                       ' window would keep PerformClick from returning.
                                       Click("OK")(w)
                                   End Sub)
                         ' The expected title comes from the program's own string lookup, not a
                         ' literal.
                         Assert.Equal(GetI18NString("SLBL0372"), sTitle)
                     End Sub)
    End Sub

    <Fact>
    Public Sub ToolBarAndStatusBar_ToggleOnAndOff()
        NewLib()
        WithSelector(Sub(f)
                         f.mnuToolbar.PerformClick()
                         Assert.False(f.mnuToolbar.Checked)
                         ' Each toggle must hide or show all three bars together.
                         Assert.False(f.tbNED.Visible Or f.cbMain.Visible Or f.tbExit.Visible)
                         f.mnuToolbar.PerformClick()
                         Assert.True(f.mnuToolbar.Checked)
                         Assert.True(f.tbNED.Visible And f.cbMain.Visible And f.tbExit.Visible)

                         ' The status bar handler is called directly, with its menu item as
                         ' sender, instead of through PerformClick.
                         f.mnuStatusbar_Click(f.mnuStatusbar, EventArgs.Empty)
                         Assert.False(f.mnuStatusbar.Checked)
                         f.mnuStatusbar_Click(f.mnuStatusbar, EventArgs.Empty)
                         Assert.True(f.mnuStatusbar.Checked)
                     End Sub)
    End Sub

    <Fact>
    Public Sub Exit_ClosesTheWindow()
        NewLib()
        WithSelector(Sub(f)
                         f.mnuExit.PerformClick()
                         ' Closing a form opened with Show disposes it, so IsDisposed proves the
                         ' window closed. WithSelector still runs ResetForms afterwards.
                         Assert.True(f.IsDisposed)
                     End Sub)
    End Sub
End Class
