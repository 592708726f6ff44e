''' <summary>
''' Checks the main form without the device: its tab captions and title after Load, and how
''' LoadSettings, called by reflection, applies a settings file holding only two rows.
''' </summary>
Public Class MainFormTests

    <Fact>
    Public Sub MainFormLoadsToTheEndWithFourTabs()
        UiThread.Run(Sub()
                         Dim f = UiThread.MainForm()
                         ' Other tests depend on this order: index 1 is the graph tab and index 3
                         ' the register tab.
                         Assert.Equal(New String() {"モニター一覧", "グラフ", "ユーザー", "レジスタ"},
                                      f.tabMain.TabPages.Cast(Of TabPage).Select(Function(p) p.Text).ToArray())
                         ' The title is set in the last steps of Load, after the deployment check.
                         Assert.Equal("FlowViewer", f.Text)
                     End Sub)
    End Sub

    <Fact>
    Public Sub ASettingsFileWithFewerLinesThanUnitsSetsTheRowsItHolds()
        UiThread.Run(Sub()
                         Dim f = UiThread.MainForm()
                         Dim system As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "FlowViewer", "System")
                         IO.Directory.CreateDirectory(system)
                         ' Overwrites env_form.dat in the program's System folder with lines for
                         ' units A and B only.
                         IO.File.WriteAllText(IO.Path.Combine(system, "env_form.dat"), "A,False,A" & vbCrLf & "B,True,B" & vbCrLf)
                         Dim loaded As Object = f.GetType().GetMethod("LoadSettings", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, Nothing)
                         ' ColumnUse of each row takes the second field of its line: False for row
                         ' 0, True for row 1.
                         Assert.Equal(New Object() {True, False, True}, New Object() {loaded, f.dgvMonitor1("ColumnUse", 0).Value, f.dgvMonitor1("ColumnUse", 1).Value})
                     End Sub)
    End Sub

End Class
