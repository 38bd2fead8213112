''' <summary>
''' The pedigree window, the printed pedigree and the printed property definitions, on a made-up
''' family: the parents F and M of dog D are half-siblings (both by G), and G's father GG comes
''' twice through G.
''' </summary>
Public Class PedigreeTests

    ''' <summary>
    ''' Makes seven dogs whose names end in the suffix s. GG, G and F get "2" and are later linked
    ''' with "f"; FD, MD and M get "1" and are linked with "m", as is D. The IDs are returned by
    ''' short name.
    ''' </summary>
    Private Function AddFamily(ByVal s As String) As Dictionary(Of String, String)
        ' DogAddnew needs sGlobalCustomerID and sGlobalAccountName, which Login fills. Login
        ' returns at once if a connection and a client are already set.
        Login()
        Dim d As New Dictionary(Of String, String)
        For Each sName In {"GG", "G", "F", "FD", "M", "MD", "D"}
            d(sName) = DogAddnew(sGlobalCustomerID, sGlobalAccountName, sName & s, If(sName.EndsWith("D") Or sName = "M", "1", "2"))
        Next
        ' G comes under GG. Both F and M come under G, so D's parents share G, and GG reaches D
        ' through both of them.
        SetDogParent(d("G"), "f", d("GG"))
        SetDogParent(d("F"), "f", d("G")) : SetDogParent(d("F"), "m", d("FD"))
        SetDogParent(d("M"), "f", d("G")) : SetDogParent(d("M"), "m", d("MD"))
        SetDogParent(d("D"), "f", d("F")) : SetDogParent(d("D"), "m", d("M"))
        Return d
    End Function

    <Fact>
    Public Sub PedigreeWindowShowsAncestorsAndFigures()
        ' A space and six hex characters of a new GUID make the names of this run's family differ
        ' from those of other tests in the same database.
        Dim s = " " & Guid.NewGuid.ToString("N").Substring(0, 6)
        Dim d = AddFamily(s)

        ' From index 1, the IDs run parents first, then grandparents, with each pair's father
        ' before its mother: F, M, then G, FD (F's parents), then G, MD (M's parents), then GG at
        ' 7. Slots 8 to 10 hold "0", for parents of FD and MD that are not set, and GG is at 11
        ' again.
        Dim aPedi = GetDogPedigreeAsList(d("D"), 62)
        Dim aIDs() As String = aPedi(1)
        Assert.Equal({d("F"), d("M"), d("G"), d("FD"), d("G"), d("MD"), d("GG"), "0", "0", "0", d("GG")}, aIDs.Skip(1).Take(11))
        ' Unknown ancestors show up as "0", never as Nothing.
        Assert.DoesNotContain(Nothing, aIDs)

        Dim f As New frmPedigree
        f.lblID.Text = d("D")
        f.Show()
        Assert.Equal("D" & s, f.DognameLabel.Text)
        Assert.Equal("F" & s, f.ParentNameLabel1.Text)
        Assert.Equal("M" & s, f.ParentNameLabel2.Text)
        ' The label numbers follow the list's slots: label 5 is G on M's side, and label 11 is GG
        ' above it. Label 7 is checked by the ID in its Tag.
        Assert.Equal("G" & s, f.ParentNameLabel5.Text)
        Assert.Equal("GG" & s, f.ParentNameLabel11.Text)
        Assert.Equal(d("GG"), f.ParentNameLabel7.Tag)
        ' 8 known ancestors, 6 different ones; half-siblings give 12.5 %, and GG, reached on both
        ' sides only through G, adds nothing.
        Assert.Equal("Ahnenverlust: " & Format(25.0, "0.0") & " %", f.AVKLabel.Text)
        ' Both figures are formatted with Format in the current culture, so the check holds
        ' whatever the decimal separator is.
        Assert.Equal("Inzucht: " & Format(12.5, "0.00") & " %", f.Inzuchtlabel.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub PrintedPedigreeHoldsTheNames()
        Dim s = " " & Guid.NewGuid.ToString("N").Substring(0, 6)
        Dim d = AddFamily(s)

        ' IDLabel chooses the document kind and is set before Show. ProgramForms gives the default
        ' instance that the program's own code uses.
        ProgramForms.frmPrintSelection.IDLabel.Text = "DOG_PEDIGREE"
        ProgramForms.frmPrintSelection.Show()
        ' The grid's first cell takes the dog ID and the second its name. Row 0 must be selected
        ' for OK to print it.
        ProgramForms.frmPrintSelection.DogDataGridView.Rows.Add(d("D"), "D" & s)
        ProgramForms.frmPrintSelection.DogDataGridView.Rows(0).Selected = True
        ' AnswerDialogs closes any modal window the print opens, so the click returns.
        AnswerDialogs(Sub() ProgramForms.frmPrintSelection.OK_Button.PerformClick())
        Dim texts = ProgramForms.frmPrintSelection.C1PrintDocument1.GetPageTexts(0)
        ProgramForms.frmPrintSelection.Close()

        ' Only the ancestors are checked, each as a page text that starts with its name followed
        ' by a comma. D's own line is not checked.
        For Each sName In {"F", "M", "G", "FD", "MD", "GG"}
            Assert.Contains(texts, Function(t) t.StartsWith(sName & s & ","))
        Next
    End Sub

    <Fact>
    Public Sub PedigreeWindowPrintsItsDog()
        Dim s = " " & Guid.NewGuid.ToString("N").Substring(0, 6)
        Dim d = AddFamily(s)
        Dim f As New frmPedigree
        f.lblID.Text = d("D")
        f.Show()
        AnswerDialogs(Sub() f.PrintButton.PerformClick())
        f.Close()
        ' The window's print goes through the default frmPrintSelection, so its document is read
        ' after the pedigree window has closed. GG is the farthest ancestor in the family.
        Assert.Contains(ProgramForms.frmPrintSelection.C1PrintDocument1.GetPageTexts(0), Function(t) t.StartsWith("GG" & s & ","))
    End Sub

    <Fact>
    Public Sub PrintWindowFromTheMainMenuListsEachDocumentOnce()
        Login()
        Dim counts As New List(Of Integer)
        Dim oError As Exception = Nothing
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               ' The Timer ticks on the test thread inside each modal loop. Only
                               ' print windows still at DialogResult.None count, so a window
                               ' already cancelled is not counted on a later tick.
                               For Each f In OpenFormsNow().OfType(Of frmPrintSelection).Where(Function(x) x.Modal AndAlso x.DialogResult = DialogResult.None)
                                   counts.Add(f.DocumentList.Items.Count)
                                   ' No document is chosen yet: OK does nothing.
                                   Try
                                       ' Any exception is kept and checked at the end, so it does
                                       ' not escape the timer's handler.
                                       f.OK_Button.PerformClick()
                                   Catch ex As Exception
                                       oError = ex
                                   End Try
                                   ' Setting DialogResult ends that window's modal loop, and the
                                   ' PerformClick call below it returns.
                                   f.DialogResult = DialogResult.Cancel
                               Next
                           End Sub
        t.Start()
        ProgramForms.frmMain.PrintToolStripMenuItem.PerformClick()
        ProgramForms.frmMain.PrintToolStripMenuItem.PerformClick()
        t.Stop()
        ' The menu is clicked twice, and both openings must list 3 documents. A second opening
        ' that added its entries again would give 6.
        Assert.Equal({3, 3}, counts)
        Assert.Null(oError)
    End Sub

    <Fact>
    Public Sub PrintedDefinitionsListEveryPropertyWithItsValuesOverPages()
        Login()
        ' An object type of its own, "t" and eight hex characters, keeps this test's 25 properties
        ' apart from any others.
        Dim sKind = "t" & Guid.NewGuid.ToString("N").Substring(0, 8)
        Scalar("INSERT INTO properties_objects (object_type, object_name1) VALUES (@p0, @p1)", sKind, "Art " & sKind)
        For i = 1 To 25
            Dim sID = Guid.NewGuid.ToString
            ' Each property gets itemorder i and 3 list values, so 25 headings and 75 values are
            ' printed, enough to go past one page.
            Scalar("INSERT INTO properties (property_id, client_id, object_type, property_name, itemorder, value_show2, value_name2) VALUES (@p0, @p1, @p2, @p3, @p4, 1, 'Farbe')", sID, sGlobalCustomerID, sKind, "Eigenschaft " & i, i)
            For j = 1 To 3
                Scalar("INSERT INTO properties_valuelist (properties_valuelist_Id, client_id, property_id, itemvalue, itemorder) VALUES (@p0, @p1, @p2, @p3, @p4)", Guid.NewGuid.ToString, sGlobalCustomerID, sID, "Wert " & i & "." & j, j)
            Next
        Next

        ProgramForms.frmPrintSelection.IDLabel.Text = "DEF_DEFSETTINGS"
        ProgramForms.frmPrintSelection.ID2Label.Text = sKind
        ProgramForms.frmPrintSelection.Show()
        AnswerDialogs(Sub() ProgramForms.frmPrintSelection.OK_Button.PerformClick())
        Dim doc = ProgramForms.frmPrintSelection.C1PrintDocument1
        ' The texts of every page are gathered, so each check passes whichever page the line lands
        ' on.
        Dim texts = Enumerable.Range(0, doc.PageCount).SelectMany(Function(i) doc.GetPageTexts(i)).ToList
        ProgramForms.frmPrintSelection.Close()

        Assert.True(doc.PageCount > 1)
        For i = 1 To 25
            ' itemorder equals i here, so "i." matches both the order and the position of the
            ' property.
            Assert.Contains(i & ". Eigenschaft " & i, texts)
            For j = 1 To 3
                Assert.Contains("Wert " & i & "." & j, texts)
            Next
        Next
    End Sub

End Class
