''' <summary>
''' The menus: language, help, info and exit.
''' </summary>
Public Class MenuTests

    ''' <summary>
    ''' The language switch changes both labels and messages: Execute with nothing entered shows its
    ''' message titled in the current language.
    ''' </summary>
    <Fact>
    Sub LanguageRelabelsTheWindowAndSwitchesTheMessages()
        WithForm(Sub(form)
                     form.EnglishToolStripMenuItem.PerformClick()
                     Assert.Equal("Process", form.btnExecute.Text)
                     Assert.Equal({"Depth per pass"}, Execute(form))
                     form.DeutschToolStripMenuItem.PerformClick()
                     Assert.Equal("Ausführen", form.btnExecute.Text)
                     Assert.Equal("Abstand über Werkstück", form.Label4.Text)
                     Assert.Equal({"Frästiefe"}, Execute(form))
                 End Sub)
    End Sub

    ''' <summary>
    ''' Titles records the modal window that opens and closes it, so the click does not block the
    ''' test.
    ''' </summary>
    <Fact>
    Sub HelpOpensTheHelpDialog()
        WithForm(Sub(form) Assert.Equal({"Hilfe"}, Titles(Sub() form.HelpToolStripMenuItem.PerformClick())))
    End Sub

    <Fact>
    Sub InfoOpensTheInfoDialog()
        WithForm(Sub(form) Assert.Equal({"Info"}, Titles(Sub() form.InfoToolStripMenuItem.PerformClick())))
    End Sub

    ''' <summary>
    ''' Closing a window shown with Show disposes it, so IsDisposed proves the window closed.
    ''' </summary>
    <Fact>
    Sub ExitClosesTheWindow()
        WithForm(Sub(form)
                     form.BeendenToolStripMenuItem.PerformClick()
                     Assert.True(form.IsDisposed)
                 End Sub)
    End Sub
End Class
