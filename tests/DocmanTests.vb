''' <summary>
''' Checks the document manager. It is opened from the menu's DocumentsBut, Form2's DocBut and the
''' email form's docbut, and it lists the files in the company's docman folder. Dates come from
''' records in docman.fil, which are read and written with loadone and saveone through Docrec0 and
''' docln. adddoc copies a file into the folder and writes its record. returnform tells which form
''' opened the manager, and a double-click tries to open the selected file.
''' </summary>
Public Class DocmanTests
    <Fact>
    Public Sub ManagerOpensOnTheCompanyDocumentsFromMenuToolbarAndEmailForm()
        OnUI(Sub()
                 Dim w As New World()
                 Dim f = w.Start()
                 Fire(f.DocumentsBut, "Click")
                 Assert.True(App.docmanform.Visible)
                 Assert.Equal(0, App.docmanform.returnform)
                 ' The docman folder exists after the first opening, even though no document was
                 ' added.
                 Assert.True(Directory.Exists(w.Company1 & "docman"))
                 Assert.Empty(App.docmanform.docList.Items)
                 App.docmanform.Close()
                 File.WriteAllText(w.Company1 & "docman\quote.txt", "q")
                 ' The file written while the manager was closed appears when it opens again.
                 Fire(App.Form2.DocBut, "Click")
                 Assert.True(App.docmanform.Visible)
                 Assert.Equal(0, App.docmanform.returnform)
                 Assert.Equal("quote.txt", App.docmanform.docList.Items(0).Text)
                 App.docmanform.Close()
                 Fire(App.EmailForm.docbut, "Click")
                 Assert.True(App.docmanform.Visible)
                 ' Opened from the email form, returnform is 1; from the menu and from Form2 it
                 ' was 0.
                 Assert.Equal(1, App.docmanform.returnform)
                 ' Tag holds the file's full path, while Text holds only its name.
                 Assert.Equal(w.Company1 & "docman\quote.txt", App.docmanform.docList.Items(0).Tag)
                 App.docmanform.Close()
                 Assert.Empty(Seen)
             End Sub)
    End Sub

    <Fact>
    Public Sub AddedDocumentLiesInTheFolderWithItsNameAndDateRecord()
        OnUI(Sub()
                 Dim w As New World()
                 Fire(w.Start().DocumentsBut, "Click")
                 Dim d = App.docmanform
                 File.WriteAllText(w.Root & "/invoice 12.pdf", "pdf")
                 d.adddoc(w.Root & "/invoice 12.pdf")
                 Assert.Equal("pdf", File.ReadAllText(w.Company1 & "docman\invoice 12.pdf"))
                 ' After one document is added, docman.fil is exactly one record long.
                 Assert.Equal(d.docln, New FileInfo(w.Company1 & "docman.fil").Length)
                 ' Docrec0 is cleared so that the checks see what loadone reads from the file, not
                 ' what adddoc left in memory.
                 d.Docrec0 = Nothing
                 loadone("docman.fil", 0, 1, 16, d.docln)
                 Assert.Equal("invoice 12.pdf", Trim(d.Docrec0.docname0))
                 Assert.Equal(Format(Now, "dd-MM-yyyy"), d.Docrec0.docdate0)
                 Assert.Equal(Format(Now, "dd-MM-yyyy"), d.docList.Items(0).SubItems(1).Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub ListShowsEachDocumentWithTheDateOfItsRecordAndDoubleClickOpensIt()
        OnUI(Sub()
                 Dim w As New World()
                 Directory.CreateDirectory(w.Company1 & "docman")
                 File.WriteAllText(w.Company1 & "docman\a-old.txt", "o")
                 File.WriteAllText(w.Company1 & "docman\b-unfiled.txt", "u")
                 Dim f = w.Start()
                 ' Only a-old.txt gets a record, with a fixed date; b-unfiled.txt gets none.
                 App.docmanform.Docrec0.docname0 = "a-old.txt"
                 App.docmanform.Docrec0.docdate0 = "01-02-2020"
                 saveone("docman.fil", 0, 1, 16, App.docmanform.docln)
                 Fire(f.DocumentsBut, "Click")
                 ' The items are sorted by name, so the checks do not depend on the order of the
                 ' listing.
                 Dim items = App.docmanform.docList.Items.Cast(Of ListViewItem).OrderBy(Function(x) x.Text).ToList()
                 Assert.Equal({"a-old.txt", "b-unfiled.txt"}, items.Select(Function(x) x.Text))
                 Assert.Equal("01-02-2020", items(0).SubItems(1).Text)
                 ' A file with no record has only its name column and no date.
                 Assert.Equal(1, items(1).SubItems.Count)
                 items(0).Selected = True
                 Fire(App.docmanform.docList, "DoubleClick")
                 ' No program can open the file here, so the one message is the load error with
                 ' the full path. Substring drops whatever comes before "PROGRAM".
                 Assert.Equal("PROGRAM FILE COULD NOT LOAD OR IS NOT IN THIS VERSION - " & w.Company1 & "docman\a-old.txt", Seen.Single().Substring(Seen.Single().IndexOf("PROGRAM")))
             End Sub)
    End Sub
End Class
