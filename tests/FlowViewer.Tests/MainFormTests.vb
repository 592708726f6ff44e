Public Class MainFormTests

    <Fact>
    Public Sub MainFormLoadsToTheEndWithFourTabs()
        UiThread.Run(Sub()
                         Dim f = UiThread.MainForm()
                         Assert.Equal(New String() {"モニター一覧", "グラフ", "ユーザー", "レジスタ"},
                                      f.tabMain.TabPages.Cast(Of TabPage).Select(Function(p) p.Text).ToArray())
                         ' The title is set in the last steps of Load, after the deployment check.
                         Assert.Equal("FlowViewer", f.Text)
                     End Sub)
    End Sub

End Class
