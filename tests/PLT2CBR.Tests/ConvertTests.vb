''' <summary>
''' Ausführen writes NAME.cbr beside NAME.plt, the drawing once per pass.
''' </summary>
Public Class ConvertTests
    Implements IDisposable

    ''' <summary>
    ''' A fresh folder under the temp path for each test instance; Dispose deletes it along with
    ''' every file written into it.
    ''' </summary>
    Private ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    ''' <summary>
    ''' Writes the lines with CRLF endings to part.plt and returns its path for the source box; the
    ''' result is then read from part.cbr beside it.
    ''' </summary>
    Private Function Plt(ParamArray lines As String()) As String
        Dim source = Path.Combine(Folder, "part.plt")
        File.WriteAllText(source, String.Join(vbCrLf, lines) & vbCrLf)
        Return source
    End Function

    ''' <summary>
    ''' Dropping empty entries keeps the trailing line break out of the compared lines.
    ''' </summary>
    Private Function Cbr() As String()
        Return File.ReadAllText(Path.Combine(Folder, "part.cbr")).Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(Folder, True)
    End Sub

    <Fact>
    Sub WritesTheDrawingOncePerPassEachDeeper()
        WithForm(Sub(form)
                     Material(form, "10", "2", "5")
                     form.TxtBoxSource.Text = Plt("IN;", "SP1;", "PU;", "PA100,100;", "PD;", "PA200,100;", "SP0;")
                     Assert.Equal({"File erstellt"}, Execute(form))
                     Dim pass = Function(depth As String) {"T:1 N:Werkzeug1 H:10 D:2;", "@ZA -120;", "VS 40;", "PA100,100;",
                                                           "@ZA " & depth & ";", "VS 6;", "PA200,100;", "T:0 N:KeinWerkzeug H:0 D:0;"}
                     Dim header = {"OF X:40,Y:40,Z:40;", "@ZD 5;", "@ZU 30;"}
                     Assert.Equal(header.Concat(pass("68")).Concat(pass("136")).Concat(pass("200")), Cbr())
                 End Sub)
    End Sub

    <Fact>
    Sub OnePassWithoutToolChangeUsesTheTypedValues()
        WithForm(Sub(form)
                     Material(form, "2", "2")
                     form.mtbRetract.Text = "1"
                     form.mtbDownSpeed.Text = "7"
                     form.mtbCutSpeed.Text = "8"
                     form.ckbNoToolChange.Checked = True
                     form.TxtBoxSource.Text = Plt("IN;", "SP2;", "PU;", "PD;")
                     Execute(form)
                     Assert.Equal({"OF X:40,Y:40,Z:40;", "@ZD 7;", "@ZU 30;", "T:1 N:Werkzeug1 H:10 D:2;",
                                   "@ZA -40;", "VS 40;", "@ZA 80;", "VS 8;"}, Cbr())
                 End Sub)
    End Sub

    ''' <summary>
    ''' Pen 10 writes no tool line but warns in each of the 2 passes (depth 4 over 2 per pass).
    ''' </summary>
    <Fact>
    Sub WarnsOfATenthToolOnEachPassAndWritesNoHeaderWithoutIN()
        WithForm(Sub(form)
                     Material(form, "10", "2", "4")
                     form.TxtBoxSource.Text = Plt("SP10;", "PD;")
                     Assert.Equal({"Werkzeugwechsel", "Werkzeugwechsel", "File erstellt"}, Execute(form))
                     Assert.Equal({"@ZA 80;", "VS 6;", "@ZA 160;", "VS 6;"}, Cbr())
                 End Sub)
    End Sub

    ''' <summary>
    ''' The output is replaced, not appended, on a rerun.
    ''' </summary>
    <Fact>
    Sub ASecondRunWritesTheSameFile()
        WithForm(Sub(form)
                     Material(form, "10", "2", "4")
                     form.TxtBoxSource.Text = Plt("IN;", "PD;")
                     Execute(form)
                     Dim first = Cbr()
                     Execute(form)
                     Assert.Equal(first, Cbr())
                 End Sub)
    End Sub

    ''' <summary>
    ''' Only a chosen button adds the closing move; with none the file ends after the cut.
    ''' </summary>
    <Theory>
    <InlineData("rbX0Y0", "PA0,0;")>
    <InlineData("rbX300Y0", "PA12000,0;")>
    <InlineData("rbX0Y400", "PA0,16000;")>
    <InlineData("rbX300Y400", "PA12000,16000;")>
    Sub EndsWithTheChosenMove(button As String, move As String)
        WithForm(Sub(form)
                     Material(form, "2", "2")
                     form.TxtBoxSource.Text = Plt("PD;")
                     CType(form.Controls.Find(button, True).Single(), RadioButton).PerformClick()
                     Execute(form)
                     Assert.Equal({"@ZA 80;", "VS 6;", move}, Cbr())
                 End Sub)
    End Sub

    ''' <summary>
    ''' The missing depth is reported before the source is read, and nothing is written. With the
    ''' material set, a missing file gives the read message and a path into a missing folder gives
    ''' the write message. After ResetTxtBoxSource the file-selection message appears.
    ''' </summary>
    <Fact>
    Sub StopsWithAMessageWhenItCannotConvert()
        WithForm(Sub(form)
                     form.TxtBoxSource.Text = Path.Combine(Folder, "part.plt")
                     Assert.Equal({"Frästiefe"}, Execute(form))
                     Assert.False(File.Exists(Path.Combine(Folder, "part.cbr")))
                     Material(form, "10", "2", "4")
                     Assert.Equal({"Lesefehler"}, Execute(form))
                     form.TxtBoxSource.Text = Path.Combine(Folder, "missing", "part.plt")
                     Assert.Equal({"Schreibfehler"}, Execute(form))
                     form.ResetTxtBoxSource()
                     Assert.Equal({"Dateiauswahl"}, Execute(form))
                 End Sub)
    End Sub
End Class
