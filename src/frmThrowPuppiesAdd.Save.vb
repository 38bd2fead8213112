' Saves a whole litter from this form as up to ten separate dog records in one click. The handler
' first rewrites the ten name boxes, then reads the litter-wide choices once: breed, country, the
' three property subjects and the source. It reuses those choices for every puppy. Each of the ten
' slots runs its own copy of the same block: create the dog, then optionally add a stud-book
' identifier, up to three list properties and an owner link, and finally an index entry, all keyed
' by the ID the dog creation returned. An exception stops the remaining slots, goes to the shared
' error handler and suppresses the success message, and the form is re-enabled in every case.
Imports C1.C1Preview
Imports Qios.DevSuite.Components
Imports WinCM.modCommon

Partial Public Class frmThrowPuppiesAdd

    ''' <summary>
    ''' Slots are independent of each other, so names in slot 1 and slot 3 with slot 2 left empty
    ''' save exactly two dogs. Apart from the breed fallback, nothing is checked before writing
    ''' starts. A missing selection only shows up as an exception partway through, after earlier
    ''' slots have already been written, and this method does nothing to remove those records.
    ''' </summary>
    Private Sub SaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        ' Disabling the whole form blocks further clicks and edits while the slots are written. It
        ' is turned back on only in the Finally block, so every way out of the Try has to pass
        ' through that block.
        Me.Enabled = False
        ' The wait cursor is set before the Try, so an exception anywhere in the save still
        ' reaches the Finally that resets it.
        Me.Cursor = Cursors.WaitCursor
        Try


            ' Straight apostrophes in the puppy names are replaced by the acute accent character,
            ' so "Ben's Boy" becomes "Ben´s Boy". The result is written back into the text box, so
            ' the user sees the changed name. Every later read of these boxes in this method,
            ' including the dog record and the index entry, uses the replaced text.
            DogName1TextBox.Text = Replace(DogName1TextBox.Text, "'", "´")
            DogName2TextBox.Text = Replace(DogName2TextBox.Text, "'", "´")
            DogName3TextBox.Text = Replace(DogName3TextBox.Text, "'", "´")
            DogName4TextBox.Text = Replace(DogName4TextBox.Text, "'", "´")
            DogName5TextBox.Text = Replace(DogName5TextBox.Text, "'", "´")
            DogName6TextBox.Text = Replace(DogName6TextBox.Text, "'", "´")
            DogName7TextBox.Text = Replace(DogName7TextBox.Text, "'", "´")
            DogName8TextBox.Text = Replace(DogName8TextBox.Text, "'", "´")
            DogName9TextBox.Text = Replace(DogName9TextBox.Text, "'", "´")
            ' Only the ten name boxes get this replacement; chip, stud-book, person and source
            ' fields are passed on exactly as typed. The replacement runs before the empty-name
            ' checks, and a name made only of apostrophes is still non-empty afterwards, so it
            ' still creates a dog.
            DogName10TextBox.Text = Replace(DogName10TextBox.Text, "'", "´")

            ' The litter source is captured once and passed to every property call. The dog
            ' creation calls read SourceTextBox directly, which gives the same text because
            ' nothing in between changes that box.
            Dim sMyThrowSource As String
            sMyThrowSource = SourceTextBox.Text
            'haben wir mindestens einen Hund?
            If BreedText.SelectedItem Is Nothing Then
                ' Whenever no breed is selected, the first breed entry is selected, so the breed list
                ' needs at least one entry or this assignment throws.
                BreedText.SelectedIndex = 0
            End If
            ' If the selected item is not a MyListItemStringData, this cast throws. The handler
            ' then jumps to the Catch before any dog is written.
            Dim breedListItem = CType(BreedText.SelectedItem, MyListItemStringData)
            ' The breed ID is read once and shared by all ten puppies, since the form has no
            ' per-slot breed.
            Dim sMyBreed8 = breedListItem.ItemData
            ' Country and the three property subjects below are read unconditionally, before any
            ' slot is checked. Each of these four combo boxes therefore needs a selection even
            ' when every name box is empty: with no selection the cast yields Nothing, reading
            ' ItemData throws, and nothing is saved.
            Dim listItemStringData1 = CType(CountriesComboBox.SelectedItem, MyListItemStringData)
            ' sMyCountry is used only by the stud-book calls, where it becomes the association ID
            ' of every new identifier in this litter.
            Dim sMyCountry = listItemStringData1.ItemData
            Dim listItemStringData2 = CType(DogPropAComboBox.SelectedItem, MyListItemStringData)
            ' The three property subjects A, B and C are litter-wide. Each slot's own A, B and C
            ' combo boxes supply only the value stored under that subject for that puppy.
            Dim sMyThrowPropA = listItemStringData2.ItemData
            Dim listItemStringData3 = CType(DogPropBComboBox.SelectedItem, MyListItemStringData)
            Dim sMyThrowPropB = listItemStringData3.ItemData
            Dim listItemStringData4 = CType(DogPropCComboBox.SelectedItem, MyListItemStringData)
            Dim sMyThrowPropC = listItemStringData4.ItemData

            ' Slot 1 runs only when a name was entered. Its gender, chip, stud-book, property,
            ' address and person fields are ignored otherwise, even if they were filled in.
            If DogName1TextBox.Text <> "" Then
                ' Gender is taken as it stands, with no check for "0". The gender combo box of
                ' every named slot therefore needs a selection, or the cast gives Nothing and the
                ' next line throws.
                Dim ListItemStringData5 = CType(DogGender1ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyGender = ListItemStringData5.ItemData
                ' The dog is created first because every later call in this slot is keyed by the
                ' ID it returns. Litter-wide values go in unchanged for every puppy: the throw
                ' date as a DateTime, the breed, the breeder, father and mother IDs taken from
                ' their text boxes' Tag, the throw ID label and the source. A Tag left as Nothing
                ' on any of those three boxes throws during argument evaluation, before this slot
                ' writes anything. The literal 1 and the empty strings are the same fixed
                ' arguments in all ten slots.
                Dim sMyNewDogID As String = DogAddnewWithDetails(sGlobalCustomerID,
                                                                 sGlobalAccountName,
                                                                 DogName1TextBox.Text,
                                                                 "",
                                                                 "",
                                                                 1,
                                                                 sMyGender,
                                                                 BreederTextBox.Tag.ToString, '16.05.2020, ab jetzt wird Zuchtstätte Tag zu Züchterorganisation
                                                                 "",
                                                                 ThrowDateTimePicker.Value,
                                                                 "",
                                                                 "",
                                                                 "",
                                                                 "",
                                                                 DogChip1.Text,
                                                                 sMyBreed8,
                                                                 FatherTextBox.Tag.ToString,
                                                                 MotherTextBox.Tag.ToString,
                                                                 ThrowIDLabel.Text, SourceTextBox.Text)
                ' A stud-book identifier is added only when this slot's stud field holds text.
                ' That text becomes the external key under the country chosen for the whole
                ' litter, and a field holding only spaces still counts as filled.
                If DogStud1Textbox.Text <> "" Then
                    Dim sMyStudBookIdentifierID As String = ""
                    ' The creation date sent here is ThrowDateTimePicker.Value.ToString, a full
                    ' date-and-time string in the current culture's format. The owner links below
                    ' get a short date string instead.
                    sMyStudBookIdentifierID = StudBookIdentifierAddnew(sMyNewDogID,                                                  'DogID
                                                                       sGlobalCustomerID,'CustomerID
                                                                       sGlobalAccountName,                                           'Account
                                                                       sMyCountry,                                                   'VerbandID
                                                                       DogStud1Textbox.Text,                                         'ExternalDogKey
                                                                       ThrowDateTimePicker.Value.ToString)           'IdentifierCreated
                    ' Only a non-empty returned ID counts as a successful add, and the promotion
                    ' runs after the add so that the new identifier already exists. An empty
                    ' return skips the promotion without raising anything, and the slot carries on
                    ' with its properties.
                    If sMyStudBookIdentifierID <> "" Then
                        SetStudBookIdentifierNewestAsMainbyDogID(sMyNewDogID)
                    End If
                End If

                ' Each of the three per-slot property combo boxes uses ItemData "0" as its empty
                ' choice. Any other value is stored as the body of a listtext property under the
                ' litter's subject A.
                Dim ListItemStringData6 = CType(DogPropA1ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyPA = ListItemStringData6.ItemData
                If Not sMyPA = "0" Then
                    'wenn es kein EMPTY ist...
                    Call AddProperty(sGlobalCustomerID,
                                     sGlobalAccountName,
                                     sMyNewDogID,
                                     "dogproperty",                               'Property
                                     sMyThrowPropA,                               'Subject
                                     "listtext",                                  'PropertyType
                                     sMyPA,                                       'Body
                                     Now.ToShortDateString(),                     'Date
                                     sMyThrowSource,
                                     "")

                End If

                ' Property B follows the same rule and pairs this slot's B value with the
                ' litter-wide subject B. Its date is the day of saving from Now, not the throw
                ' date, so a litter entered some days after birth gets property dates that many
                ' days later than the dog's birth date.
                Dim ListItemStringData7 = CType(DogPropB1ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyPB = ListItemStringData7.ItemData
                If Not sMyPB = "0" Then
                    'wenn es kein EMPTY ist...
                    Call AddProperty(sGlobalCustomerID, sGlobalAccountName,
                                     sMyNewDogID,
                                     "dogproperty",
                                     sMyThrowPropB,
                                     "listtext",
                                     sMyPB,
                                     Now.ToShortDateString,
                                     sMyThrowSource,
                                     "")
                End If

                ' Property C uses the same "0" check. This call passes nine arguments where the A
                ' and B calls pass ten, so the last parameter gets whatever the called method's
                ' declaration provides.
                Dim ListItemStringData8 = CType(DogPropC1ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyPC = ListItemStringData8.ItemData
                If Not sMyPC = "0" Then
                    'wenn es kein EMPTY ist...
                    Call AddProperty(sGlobalCustomerID, sGlobalAccountName, sMyNewDogID, "dogproperty", sMyThrowPropC, "listtext", sMyPC, Now.ToShortDateString, sMyThrowSource)
                End If

                ' The owner can come from two places. The address combo box lists existing
                ' addresses, with "0" meaning none chosen. A chosen address wins, and this slot's
                ' typed person fields are then ignored.
                Dim listItemStringData9 = CType(Adress1ComboBox.SelectedItem, MyListItemStringData)
                Dim sAdressID = listItemStringData9.ItemData
                ' The visibility choice is read in both cases but used only when a new address is
                ' built from the typed fields. Its cast still runs either way, so this combo box
                ' also needs a selection.
                Dim listItemStringData10 = CType(PersonVisible1ComboBox.SelectedItem, MyListItemStringData)
                Dim sVisible = listItemStringData10.ItemData
                If sAdressID <> "0" Then
                    ' For an existing address, the combo box entry's Text becomes the owner's
                    ' display text. The link is dated with the throw date as a short date string.
                    Call DogOwnerAddnew(sMyNewDogID, "1", sGlobalCustomerID, sGlobalAccountName, sAdressID, listItemStringData9.Text, "", ThrowDateTimePicker.Value.ToShortDateString)
                Else
                    ' Without a chosen address, a new one is created only if a last name was
                    ' typed. With neither, the dog is saved without an owner and the slot goes
                    ' straight on to the index entry.
                    If PersonLast1TextBox.Text <> "" Then
                        ' AdressAddnew is given sGlobalAccountID, where the other calls here are
                        ' given sGlobalAccountName. It returns the new address ID, which replaces
                        ' the "0" held in sAdressID, so the owner link below points at the address
                        ' just created.
                        sAdressID = AdressAddnew(sGlobalCustomerID, sGlobalAccountID,
                                                 PersonLast1TextBox.Text,
                                                 PersonFirst1TextBox.Text,
                                                 PersonStreet1TextBox.Text,
                                                 PersonCity1TextBox.Text,
                                                 PersonPlz1TextBox.Text,
                                                 PersonCountry1TextBox.Text, sVisible)

                        ' The display text is last name, a space, first name, then the city in
                        ' parentheses: last A, first B, city C gives "A B (C)". An empty first
                        ' name leaves two spaces, giving "A  (C)".
                        Call DogOwnerAddnew(sMyNewDogID, "1", sGlobalCustomerID, sGlobalAccountName, sAdressID,
                                            PersonLast1TextBox.Text & " " & PersonFirst1TextBox.Text & " (" & PersonCity1TextBox.Text & ")", "",
                                            ThrowDateTimePicker.Value.ToShortDateString)
                    End If
                End If
                ' The index entry is written last in the slot, using the name as saved, after the
                ' apostrophe replacement. It is written whether or not an owner was linked, but it
                ' is missing if any earlier call in this slot threw.
                Call AddObject2Indexer(sGlobalCustomerID, sGlobalAccountName, "dog", sMyNewDogID, DogName1TextBox.Text)
            End If

            ' Slot 2 repeats slot 1's sequence field for field, using the controls numbered 2. Any
            ' change to the per-slot logic has to be made in all ten blocks for the puppies to be
            ' treated alike.
            If DogName2TextBox.Text <> "" Then
                ' Each slot declares its own sMyGender, sMyNewDogID and other locals inside its If
                ' block. Nothing chosen or returned in slot 1 carries over into slot 2.
                Dim ListItemStringData11 = CType(DogGender2ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyGender = ListItemStringData11.ItemData
                ' Slot 2's dog gets the same breeder, parents, throw date, throw ID and source as
                ' slot 1. Only the name, the gender from DogGender2ComboBox and the chip from
                ' DogChip2 differ.
                Dim sMyNewDogID As String = DogAddnewWithDetails(sGlobalCustomerID, sGlobalAccountName,
                                                                 DogName2TextBox.Text, "", "", 1, sMyGender,
                                                                 BreederTextBox.Tag.ToString, '16.05.2020, ab jetzt wird Zuchtstätte Tag zu Züchterorganisation
                                                                 "", ThrowDateTimePicker.Value, "", "", "", "", DogChip2.Text, sMyBreed8, FatherTextBox.Tag.ToString, MotherTextBox.Tag.ToString, ThrowIDLabel.Text, SourceTextBox.Text)

                ' Slot 2's stud-book key is registered under the same country as slot 1's, because
                ' sMyCountry is shared by the whole litter.
                If DogStud2Textbox.Text <> "" Then
                    Dim sMyStudBookIdentifierID As String = ""
                    sMyStudBookIdentifierID = StudBookIdentifierAddnew(sMyNewDogID,                                                  'DogID
                                                                       sGlobalCustomerID,'CustomerID
                                                                       sGlobalAccountName,                                           'Account
                                                                       sMyCountry,                                         'VerbandID
                                                                       DogStud2Textbox.Text,                                         'ExternalDogKey
                                                                       ThrowDateTimePicker.Value.ToString)           'IdentifierCreated
                    ' An empty ID from the add skips the promotion for this dog only; slots 3 to
                    ' 10 still run.
                    If sMyStudBookIdentifierID <> "" Then
                        SetStudBookIdentifierNewestAsMainbyDogID(sMyNewDogID)
                    End If
                End If

                ' Slot 2's property values are read independently of slot 1's, so puppies in one
                ' litter can differ under the same three subjects. For example, slot 1 A on an
                ' entry with ItemData "5" and slot 2 A on "0" stores property A for the first
                ' puppy only.
                Dim ListItemStringData12 = CType(DogPropA2ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyPA = ListItemStringData12.ItemData
                If Not sMyPA = "0" Then
                    'wenn es kein EMPTY ist...
                    Call AddProperty(sGlobalCustomerID,
                                     sGlobalAccountName,
                                     sMyNewDogID,
                                     "dogproperty",                               'Property
                                     sMyThrowPropA,                               'Subject
                                     "listtext",                                  'PropertyType
                                     sMyPA,                                       'Body
                                     Now.ToShortDateString(),                     'Date
                                     sMyThrowSource,
                                     "")

                End If

                ' Subject B is again the litter-wide one; only the body comes from slot 2's own
                ' combo box.
                Dim ListItemStringData13 = CType(DogPropB2ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyPB = ListItemStringData13.ItemData
                If Not sMyPB = "0" Then
                    'wenn es kein EMPTY ist...
                    Call AddProperty(sGlobalCustomerID,
                                     sGlobalAccountName,
                                     sMyNewDogID,
                                     "dogproperty",
                                     sMyThrowPropB,
                                     "listtext",
                                     sMyPB,
                                     Now.ToShortDateString,
                                     sMyThrowSource,
                                     "")
                End If

                ' As in slot 1, this C call passes one argument fewer than the A and B calls.
                Dim ListItemStringData14 = CType(DogPropC2ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyPC = ListItemStringData14.ItemData
                If Not sMyPC = "0" Then
                    'wenn es kein EMPTY ist...
                    Call AddProperty(sGlobalCustomerID, sGlobalAccountName, sMyNewDogID, "dogproperty", sMyThrowPropC, "listtext", sMyPC, Now.ToShortDateString, sMyThrowSource)
                End If
                ' Slot 2's owner is resolved from Adress2ComboBox and the Person...2 boxes. An
                ' address picked or created in slot 1 is not reused, so two puppies with the same
                ' new owner create two address records.
                Dim listItemStringData15 = CType(Adress2ComboBox.SelectedItem, MyListItemStringData)
                Dim sAdressID = listItemStringData15.ItemData
                Dim listItemStringData16 = CType(PersonVisible2ComboBox.SelectedItem, MyListItemStringData)
                Dim sVisible = listItemStringData16.ItemData
                If sAdressID <> "0" Then
                    ' The existing address's combo box Text becomes the display text, as in slot
                    ' 1.
                    Call DogOwnerAddnew(sMyNewDogID, "1", sGlobalCustomerID, sGlobalAccountName, sAdressID, listItemStringData15.Text, "", ThrowDateTimePicker.Value.ToShortDateString)
                Else
                    ' A first name, street or city typed without a last name is ignored, and no
                    ' owner is linked.
                    If PersonLast2TextBox.Text <> "" Then
                        sAdressID = AdressAddnew(sGlobalCustomerID, sGlobalAccountID,
                                                 PersonLast2TextBox.Text,
                                                 PersonFirst2TextBox.Text,
                                                 PersonStreet2TextBox.Text,
                                                 PersonCity2TextBox.Text,
                                                 PersonPlz2TextBox.Text,
                                                 PersonCountry2TextBox.Text, sVisible)

                        ' Same display pattern as slot 1, built from the slot 2 person boxes, so
                        ' last A, first B, city C gives "A B (C)".
                        Call DogOwnerAddnew(sMyNewDogID, "1", sGlobalCustomerID, sGlobalAccountName, sAdressID,
                                            PersonLast2TextBox.Text & " " & PersonFirst2TextBox.Text & " (" & PersonCity2TextBox.Text & ")", "",
                                            ThrowDateTimePicker.Value.ToShortDateString)
                    End If
                End If
                ' Slot 2's index entry uses the replaced name from DogName2TextBox.
                Call AddObject2Indexer(sGlobalCustomerID, sGlobalAccountName, "dog", sMyNewDogID, DogName2TextBox.Text)
            End If

            ' Slots run strictly in order 1 to 10. If slot 3 throws, for example while linking its
            ' owner, slot 3's dog, stud-book identifier and properties already exist, but its
            ' index entry does not, and slots 4 to 10 are never attempted.
            If DogName3TextBox.Text <> "" Then
                ' A missing gender choice in slot 3 throws here, after slots 1 and 2 are fully
                ' saved.
                Dim ListItemStringData17 = CType(DogGender3ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyGender = ListItemStringData17.ItemData
                ' The chip for slot 3 comes from DogChip3, passed unchanged; an empty chip box
                ' sends an empty string.
                Dim sMyNewDogID As String = DogAddnewWithDetails(sGlobalCustomerID, sGlobalAccountName,
                                                                 DogName3TextBox.Text, "", "", 1, sMyGender,
                                                                 BreederTextBox.Tag.ToString, '16.05.2020, ab jetzt wird Zuchtstätte Tag zu Züchterorganisation
                                                                 "", ThrowDateTimePicker.Value, "", "", "", "", DogChip3.Text, sMyBreed8, FatherTextBox.Tag.ToString, MotherTextBox.Tag.ToString, ThrowIDLabel.Text, SourceTextBox.Text)

                ' DogStud3Textbox decides alone whether slot 3 gets an identifier; the country is
                ' not checked again here.
                If DogStud3Textbox.Text <> "" Then
                    Dim sMyStudBookIdentifierID As String = ""
                    sMyStudBookIdentifierID = StudBookIdentifierAddnew(sMyNewDogID,                                                  'DogID
                                                                       sGlobalCustomerID,'CustomerID
                                                                       sGlobalAccountName,                                           'Account
                                                                       sMyCountry,                                           'VerbandID
                                                                       DogStud3Textbox.Text,                                         'ExternalDogKey
                                                                       ThrowDateTimePicker.Value.ToString)           'IdentifierCreated
                    ' The promotion runs only for the identifier added for slot 3's dog.
                    If sMyStudBookIdentifierID <> "" Then
                        SetStudBookIdentifierNewestAsMainbyDogID(sMyNewDogID)
                    End If
                End If

                ' A "0" in DogPropA3ComboBox means slot 3 gets no property under subject A.
                Dim listItemStringData18 = CType(DogPropA3ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyPA = listItemStringData18.ItemData
                If Not sMyPA = "0" Then
                    'wenn es kein EMPTY ist...
                    Call AddProperty(sGlobalCustomerID,
                                     sGlobalAccountName,
                                     sMyNewDogID,
                                     "dogproperty",                               'Property
                                     sMyThrowPropA,                               'Subject
                                     "listtext",                                  'PropertyType
                                     sMyPA,                                       'Body
                                     Now.ToShortDateString(),                     'Date
                                     sMyThrowSource,
                                     "")

                End If

                ' Property B for slot 3 is dated with the save day from Now.ToShortDateString.
                Dim listItemStringData19 = CType(DogPropB3ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyPB = listItemStringData19.ItemData
                If Not sMyPB = "0" Then
                    'wenn es kein EMPTY ist...
                    Call AddProperty(sGlobalCustomerID,
                                     sGlobalAccountName,
                                     sMyNewDogID,
                                     "dogproperty",
                                     sMyThrowPropB,
                                     "listtext",
                                     sMyPB,
                                     Now.ToShortDateString,
                                     sMyThrowSource,
                                     "")
                End If

                ' Property C for slot 3 takes the nine-argument form, like the C calls of the
                ' other slots except slot 4.
                Dim listItemStringData20 = CType(DogPropC3ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyPC = listItemStringData20.ItemData
                If Not sMyPC = "0" Then
                    'wenn es kein EMPTY ist...
                    Call AddProperty(sGlobalCustomerID, sGlobalAccountName, sMyNewDogID, "dogproperty", sMyThrowPropC, "listtext", sMyPC, Now.ToShortDateString, sMyThrowSource)
                End If
                ' Owner resolution for slot 3 uses Adress3ComboBox first, then the Person...3
                ' boxes.
                Dim listItemStringData21 = CType(Adress3ComboBox.SelectedItem, MyListItemStringData)
                Dim sAdressID = listItemStringData21.ItemData
                Dim listItemStringData22 = CType(PersonVisible3ComboBox.SelectedItem, MyListItemStringData)
                Dim sVisible = listItemStringData22.ItemData
                If sAdressID <> "0" Then
                    ' The display text comes from the combo box entry, so it reads the same as the
                    ' list shows it.
                    Call DogOwnerAddnew(sMyNewDogID, "1", sGlobalCustomerID, sGlobalAccountName, sAdressID, listItemStringData21.Text, "", ThrowDateTimePicker.Value.ToShortDateString)
                Else
                    ' Without a last name in slot 3 no address is created, whatever else was
                    ' typed.
                    If PersonLast3TextBox.Text <> "" Then
                        ' The visibility value from PersonVisible3ComboBox is stored only with
                        ' this new address.
                        sAdressID = AdressAddnew(sGlobalCustomerID, sGlobalAccountID,
                                                 PersonLast3TextBox.Text,
                                                 PersonFirst3TextBox.Text,
                                                 PersonStreet3TextBox.Text,
                                                 PersonCity3TextBox.Text,
                                                 PersonPlz3TextBox.Text,
                                                 PersonCountry3TextBox.Text, sVisible)

                        ' Apostrophes in the person fields were not replaced, so they reach both
                        ' the new address and this display text unchanged.
                        Call DogOwnerAddnew(sMyNewDogID, "1", sGlobalCustomerID, sGlobalAccountName, sAdressID,
                                            PersonLast3TextBox.Text & " " & PersonFirst3TextBox.Text & " (" & PersonCity3TextBox.Text & ")", "",
                                            ThrowDateTimePicker.Value.ToShortDateString)
                    End If
                End If
                ' Written after the owner step, so it is missing if AdressAddnew or DogOwnerAddnew
                ' threw for slot 3.
                Call AddObject2Indexer(sGlobalCustomerID, sGlobalAccountName, "dog", sMyNewDogID, DogName3TextBox.Text)
            End If

            ' Slot 4 has the same structure; here the argument layout differs, with property A
            ' given nine arguments and property C given ten, the reverse of most other slots.
            If DogName4TextBox.Text <> "" Then
                ' Slot 4's gender combo box needs a selection once DogName4TextBox has text.
                Dim listItemStringData23 = CType(DogGender4ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyGender = listItemStringData23.ItemData
                ' The new ID for slot 4 feeds every call below, through to the index entry.
                Dim sMyNewDogID As String = DogAddnewWithDetails(sGlobalCustomerID, sGlobalAccountName,
                                                                 DogName4TextBox.Text, "", "", 1, sMyGender,
                                                                 BreederTextBox.Tag.ToString, '16.05.2020, ab jetzt wird Zuchtstätte Tag zu Züchterorganisation
                                                                 "", ThrowDateTimePicker.Value, "", "", "", "", DogChip4.Text, sMyBreed8, FatherTextBox.Tag.ToString, MotherTextBox.Tag.ToString, ThrowIDLabel.Text, SourceTextBox.Text)

                ' A stud key in slot 4 adds one identifier for this dog only.
                If DogStud4Textbox.Text <> "" Then
                    Dim sMyStudBookIdentifierID As String = ""
                    sMyStudBookIdentifierID = StudBookIdentifierAddnew(sMyNewDogID,                                                  'DogID
                                                                       sGlobalCustomerID,'CustomerID
                                                                       sGlobalAccountName,                                           'Account
                                                                       sMyCountry,                                           'VerbandID
                                                                       DogStud4Textbox.Text,                                         'ExternalDogKey
                                                                       ThrowDateTimePicker.Value.ToString)           'IdentifierCreated
                    ' An empty return from the add leaves slot 4 without a promoted identifier,
                    ' with no message shown.
                    If sMyStudBookIdentifierID <> "" Then
                        SetStudBookIdentifierNewestAsMainbyDogID(sMyNewDogID)
                    End If
                End If

                ' For slot 4, A is passed in the nine-argument form, so its last parameter comes
                ' from the called method's declaration.
                Dim listItemStringData24 = CType(DogPropA4ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyPA = listItemStringData24.ItemData
                ' Values other than "0" are stored under the litter's subject A.
                If Not sMyPA = "0" Then
                    'wenn es kein EMPTY ist...
                    Call AddProperty(sGlobalCustomerID, sGlobalAccountName, sMyNewDogID, "dogproperty", sMyThrowPropA, "listtext", sMyPA, Now.ToShortDateString, sMyThrowSource)
                End If

                ' Property B for slot 4 is in the ten-argument form, with an empty string last.
                Dim listItemStringData25 = CType(DogPropB4ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyPB = listItemStringData25.ItemData
                If Not sMyPB = "0" Then
                    'wenn es kein EMPTY ist...
                    Call AddProperty(sGlobalCustomerID,
                                     sGlobalAccountName,
                                     sMyNewDogID,
                                     "dogproperty",
                                     sMyThrowPropB,
                                     "listtext",
                                     sMyPB,
                                     Now.ToShortDateString,
                                     sMyThrowSource,
                                     "")
                End If

                ' Property C for slot 4 is also in the ten-argument form here, unlike the C calls
                ' of the other slots.
                Dim listItemStringData26 = CType(DogPropC4ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyPC = listItemStringData26.ItemData
                If Not sMyPC = "0" Then
                    'wenn es kein EMPTY ist...
                    Call AddProperty(sGlobalCustomerID,
                                     sGlobalAccountName,
                                     sMyNewDogID,
                                     "dogproperty",
                                     sMyThrowPropC,
                                     "listtext",
                                     sMyPC,
                                     Now.ToShortDateString,
                                     sMyThrowSource,
                                     "")
                End If
                ' Slot 4's owner is taken from Adress4ComboBox or the Person...4 boxes.
                Dim listItemStringData27 = CType(Adress4ComboBox.SelectedItem, MyListItemStringData)
                Dim sAdressID = listItemStringData27.ItemData
                Dim listItemStringData28 = CType(PersonVisible4ComboBox.SelectedItem, MyListItemStringData)
                Dim sVisible = listItemStringData28.ItemData
                If sAdressID <> "0" Then
                    ' Existing address: the link uses the throw date, not the save day.
                    Call DogOwnerAddnew(sMyNewDogID, "1", sGlobalCustomerID, sGlobalAccountName, sAdressID, listItemStringData27.Text, "", ThrowDateTimePicker.Value.ToShortDateString)
                Else
                    ' Typed owner fields count only when PersonLast4TextBox is non-empty.
                    If PersonLast4TextBox.Text <> "" Then
                        ' A new address record is created for each slot that reaches this point,
                        ' even when several slots type the same person.
                        sAdressID = AdressAddnew(sGlobalCustomerID, sGlobalAccountID,
                                                 PersonLast4TextBox.Text,
                                                 PersonFirst4TextBox.Text,
                                                 PersonStreet4TextBox.Text,
                                                 PersonCity4TextBox.Text,
                                                 PersonPlz4TextBox.Text,
                                                 PersonCountry4TextBox.Text, sVisible)

                        ' Display text "Last First (City)" built from the slot 4 boxes.
                        Call DogOwnerAddnew(sMyNewDogID, "1", sGlobalCustomerID, sGlobalAccountName, sAdressID,
                                            PersonLast4TextBox.Text & " " & PersonFirst4TextBox.Text & " (" & PersonCity4TextBox.Text & ")", "",
                                            ThrowDateTimePicker.Value.ToShortDateString)
                    End If
                End If
                ' The index entry for slot 4 is written last.
                Call AddObject2Indexer(sGlobalCustomerID, sGlobalAccountName, "dog", sMyNewDogID, DogName4TextBox.Text)
            End If

            ' Slot 5 starts only when its name box is non-empty after the apostrophe replacement.
            If DogName5TextBox.Text <> "" Then
                ' The slot 5 gender needs a selection; there is no "0" skip for gender.
                Dim listItemStringData29 = CType(DogGender5ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyGender = listItemStringData29.ItemData
                ' Slot 5's dog shares every litter-wide value with the other slots; only the name,
                ' gender and DogChip5 are its own.
                Dim sMyNewDogID As String = DogAddnewWithDetails(sGlobalCustomerID, sGlobalAccountName,
                                                                 DogName5TextBox.Text, "", "", 1, sMyGender,
                                                                 BreederTextBox.Tag.ToString, '16.05.2020, ab jetzt wird Zuchtstätte Tag zu Züchterorganisation
                                                                 "", ThrowDateTimePicker.Value, "", "", "", "", DogChip5.Text, sMyBreed8, FatherTextBox.Tag.ToString, MotherTextBox.Tag.ToString, ThrowIDLabel.Text, SourceTextBox.Text)

                ' Slot 5's stud field decides whether an identifier is added.
                If DogStud5Textbox.Text <> "" Then
                    Dim sMyStudBookIdentifierID As String = ""
                    sMyStudBookIdentifierID = StudBookIdentifierAddnew(sMyNewDogID,                                                  'DogID
                                                                       sGlobalCustomerID,'CustomerID
                                                                       sGlobalAccountName,                                           'Account
                                                                       sMyCountry,                                           'VerbandID
                                                                       DogStud5Textbox.Text,                                         'ExternalDogKey
                                                                       ThrowDateTimePicker.Value.ToString)           'IdentifierCreated
                    ' Promotion follows only a non-empty identifier ID.
                    If sMyStudBookIdentifierID <> "" Then
                        SetStudBookIdentifierNewestAsMainbyDogID(sMyNewDogID)
                    End If
                End If

                ' Slot 5's property A is skipped when its ItemData is "0".
                Dim listItemStringData30 = CType(DogPropA5ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyPA = listItemStringData30.ItemData
                If Not sMyPA = "0" Then
                    'wenn es kein EMPTY ist...
                    Call AddProperty(sGlobalCustomerID,
                                     sGlobalAccountName,
                                     sMyNewDogID,
                                     "dogproperty",                               'Property
                                     sMyThrowPropA,                               'Subject
                                     "listtext",                                  'PropertyType
                                     sMyPA,                                       'Body
                                     Now.ToShortDateString(),                     'Date
                                     sMyThrowSource,
                                     "")

                End If

                ' Property B for slot 5 follows the same "0" rule.
                Dim listItemStringData31 = CType(DogPropB5ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyPB = listItemStringData31.ItemData
                If Not sMyPB = "0" Then
                    'wenn es kein EMPTY ist...
                    Call AddProperty(sGlobalCustomerID,
                                     sGlobalAccountName,
                                     sMyNewDogID,
                                     "dogproperty",
                                     sMyThrowPropB,
                                     "listtext",
                                     sMyPB,
                                     Now.ToShortDateString,
                                     sMyThrowSource,
                                     "")
                End If

                ' Property C for slot 5 is in the nine-argument form.
                Dim listItemStringData32 = CType(DogPropC5ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyPC = listItemStringData32.ItemData
                If Not sMyPC = "0" Then
                    'wenn es kein EMPTY ist...
                    Call AddProperty(sGlobalCustomerID, sGlobalAccountName, sMyNewDogID, "dogproperty", sMyThrowPropC, "listtext", sMyPC, Now.ToShortDateString, sMyThrowSource)
                End If
                ' Owner resolution for slot 5 begins with Adress5ComboBox.
                Dim listItemStringData33 = CType(Adress5ComboBox.SelectedItem, MyListItemStringData)
                Dim sAdressID = listItemStringData33.ItemData
                Dim listItemStringData34 = CType(PersonVisible5ComboBox.SelectedItem, MyListItemStringData)
                Dim sVisible = listItemStringData34.ItemData
                If sAdressID <> "0" Then
                    ' With an existing address, the person boxes of slot 5 are not read at all.
                    Call DogOwnerAddnew(sMyNewDogID, "1", sGlobalCustomerID, sGlobalAccountName, sAdressID, listItemStringData33.Text, "", ThrowDateTimePicker.Value.ToShortDateString)
                Else
                    ' Without a last name, slot 5 gets no owner.
                    If PersonLast5TextBox.Text <> "" Then
                        ' The ID returned for the new address replaces the "0" held in sAdressID.
                        sAdressID = AdressAddnew(sGlobalCustomerID, sGlobalAccountID,
                                                 PersonLast5TextBox.Text,
                                                 PersonFirst5TextBox.Text,
                                                 PersonStreet5TextBox.Text,
                                                 PersonCity5TextBox.Text,
                                                 PersonPlz5TextBox.Text,
                                                 PersonCountry5TextBox.Text, sVisible)

                        ' Display text for the new slot 5 owner: last, first, city in parentheses.
                        Call DogOwnerAddnew(sMyNewDogID, "1", sGlobalCustomerID, sGlobalAccountName, sAdressID,
                                            PersonLast5TextBox.Text & " " & PersonFirst5TextBox.Text & " (" & PersonCity5TextBox.Text & ")", "",
                                            ThrowDateTimePicker.Value.ToShortDateString)
                    End If
                End If
                ' The index entry uses slot 5's replaced name.
                Call AddObject2Indexer(sGlobalCustomerID, sGlobalAccountName, "dog", sMyNewDogID, DogName5TextBox.Text)
            End If

            ' Slot 6 follows the same order: dog, stud-book, properties A to C, owner, index.
            If DogName6TextBox.Text <> "" Then
                ' A missing gender selection in slot 6 throws before anything is written for this
                ' puppy.
                Dim listItemStringData35 = CType(DogGender6ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyGender = listItemStringData35.ItemData
                ' Breeder, father and mother come from the boxes' Tag values, not from their
                ' visible text.
                Dim sMyNewDogID As String = DogAddnewWithDetails(sGlobalCustomerID, sGlobalAccountName,
                                                                 DogName6TextBox.Text, "", "", 1, sMyGender,
                                                                 BreederTextBox.Tag.ToString, '16.05.2020, ab jetzt wird Zuchtstätte Tag zu Züchterorganisation
                                                                 "", ThrowDateTimePicker.Value, "", "", "", "", DogChip6.Text, sMyBreed8, FatherTextBox.Tag.ToString, MotherTextBox.Tag.ToString, ThrowIDLabel.Text, SourceTextBox.Text)

                ' Stud key from DogStud6Textbox; the identifier creation date is the throw date's
                ' full string.
                If DogStud6Textbox.Text <> "" Then
                    Dim sMyStudBookIdentifierID As String = ""
                    sMyStudBookIdentifierID = StudBookIdentifierAddnew(sMyNewDogID,                                                  'DogID
                                                                       sGlobalCustomerID,'CustomerID
                                                                       sGlobalAccountName,                                           'Account
                                                                       sMyCountry,                                           'VerbandID
                                                                       DogStud6Textbox.Text,                                         'ExternalDogKey
                                                                       ThrowDateTimePicker.Value.ToString)           'IdentifierCreated
                    ' The promotion is skipped when no identifier ID came back.
                    If sMyStudBookIdentifierID <> "" Then
                        SetStudBookIdentifierNewestAsMainbyDogID(sMyNewDogID)
                    End If
                End If

                ' "0" in DogPropA6ComboBox means no property under subject A.
                Dim listItemStringData36 = CType(DogPropA6ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyPA = listItemStringData36.ItemData
                If Not sMyPA = "0" Then
                    'wenn es kein EMPTY ist...
                    Call AddProperty(sGlobalCustomerID,
                                     sGlobalAccountName,
                                     sMyNewDogID,
                                     "dogproperty",                               'Property
                                     sMyThrowPropA,                               'Subject
                                     "listtext",                                  'PropertyType
                                     sMyPA,                                       'Body
                                     Now.ToShortDateString(),                     'Date
                                     sMyThrowSource,
                                     "")

                End If

                ' Property B for slot 6 is dated with the save day.
                Dim listItemStringData37 = CType(DogPropB6ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyPB = listItemStringData37.ItemData
                If Not sMyPB = "0" Then
                    'wenn es kein EMPTY ist...
                    Call AddProperty(sGlobalCustomerID,
                                     sGlobalAccountName,
                                     sMyNewDogID,
                                     "dogproperty",
                                     sMyThrowPropB,
                                     "listtext",
                                     sMyPB,
                                     Now.ToShortDateString,
                                     sMyThrowSource,
                                     "")
                End If

                ' Property C for slot 6 is in the nine-argument form.
                Dim listItemStringData38 = CType(DogPropC6ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyPC = listItemStringData38.ItemData
                If Not sMyPC = "0" Then
                    'wenn es kein EMPTY ist...
                    Call AddProperty(sGlobalCustomerID, sGlobalAccountName, sMyNewDogID, "dogproperty", sMyThrowPropC, "listtext", sMyPC, Now.ToShortDateString, sMyThrowSource)
                End If
                ' Slot 6 uses its own address and visibility combo boxes.
                Dim listItemStringData39 = CType(Adress6ComboBox.SelectedItem, MyListItemStringData)
                Dim sAdressID = listItemStringData39.ItemData
                Dim listItemStringData40 = CType(PersonVisible6ComboBox.SelectedItem, MyListItemStringData)
                Dim sVisible = listItemStringData40.ItemData
                If sAdressID <> "0" Then
                    ' The existing address entry's Text becomes the owner display text.
                    Call DogOwnerAddnew(sMyNewDogID, "1", sGlobalCustomerID, sGlobalAccountName, sAdressID, listItemStringData39.Text, "", ThrowDateTimePicker.Value.ToShortDateString)
                Else
                    ' The new-address branch for slot 6 requires a last name.
                    If PersonLast6TextBox.Text <> "" Then
                        ' The visibility choice from PersonVisible6ComboBox is stored with this
                        ' address only.
                        sAdressID = AdressAddnew(sGlobalCustomerID, sGlobalAccountID,
                                                 PersonLast6TextBox.Text,
                                                 PersonFirst6TextBox.Text,
                                                 PersonStreet6TextBox.Text,
                                                 PersonCity6TextBox.Text,
                                                 PersonPlz6TextBox.Text,
                                                 PersonCountry6TextBox.Text, sVisible)

                        ' An empty city still produces the parentheses, giving "A B ()".
                        Call DogOwnerAddnew(sMyNewDogID, "1", sGlobalCustomerID, sGlobalAccountName, sAdressID,
                                            PersonLast6TextBox.Text & " " & PersonFirst6TextBox.Text & " (" & PersonCity6TextBox.Text & ")", "",
                                            ThrowDateTimePicker.Value.ToShortDateString)
                    End If
                End If
                ' Index entry for slot 6, written only if everything above succeeded.
                Call AddObject2Indexer(sGlobalCustomerID, sGlobalAccountName, "dog", sMyNewDogID, DogName6TextBox.Text)
            End If

            ' Slot 7 is handled exactly like the slots before it, with controls numbered 7.
            If DogName7TextBox.Text <> "" Then
                ' Gender for slot 7 is read without a "0" check.
                Dim listItemStringData41 = CType(DogGender7ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyGender = listItemStringData41.ItemData
                ' DogChip7 text goes in as typed.
                Dim sMyNewDogID As String = DogAddnewWithDetails(sGlobalCustomerID, sGlobalAccountName,
                                                                 DogName7TextBox.Text, "", "", 1, sMyGender,
                                                                 BreederTextBox.Tag.ToString, '16.05.2020, ab jetzt wird Zuchtstätte Tag zu Züchterorganisation
                                                                 "", ThrowDateTimePicker.Value, "", "", "", "", DogChip7.Text, sMyBreed8, FatherTextBox.Tag.ToString, MotherTextBox.Tag.ToString, ThrowIDLabel.Text, SourceTextBox.Text)

                ' An identifier is added only when DogStud7Textbox has text.
                If DogStud7Textbox.Text <> "" Then
                    Dim sMyStudBookIdentifierID As String = ""
                    sMyStudBookIdentifierID = StudBookIdentifierAddnew(sMyNewDogID,                                                  'DogID
                                                                       sGlobalCustomerID,'CustomerID
                                                                       sGlobalAccountName,                                           'Account
                                                                       sMyCountry,                                           'VerbandID
                                                                       DogStud7Textbox.Text,                                         'ExternalDogKey
                                                                       ThrowDateTimePicker.Value.ToString)           'IdentifierCreated
                    ' A non-empty identifier ID triggers the promotion for slot 7's dog.
                    If sMyStudBookIdentifierID <> "" Then
                        SetStudBookIdentifierNewestAsMainbyDogID(sMyNewDogID)
                    End If
                End If

                ' Slot 7's A value is stored under subject A unless it is "0".
                Dim listItemStringData42 = CType(DogPropA7ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyPA = listItemStringData42.ItemData
                If Not sMyPA = "0" Then
                    'wenn es kein EMPTY ist...
                    Call AddProperty(sGlobalCustomerID,
                                     sGlobalAccountName,
                                     sMyNewDogID,
                                     "dogproperty",                               'Property
                                     sMyThrowPropA,                               'Subject
                                     "listtext",                                  'PropertyType
                                     sMyPA,                                       'Body
                                     Now.ToShortDateString(),                     'Date
                                     sMyThrowSource,
                                     "")

                End If

                ' Slot 7's B value is stored under subject B unless it is "0".
                Dim listItemStringData43 = CType(DogPropB7ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyPB = listItemStringData43.ItemData
                If Not sMyPB = "0" Then
                    'wenn es kein EMPTY ist...
                    Call AddProperty(sGlobalCustomerID,
                                     sGlobalAccountName,
                                     sMyNewDogID,
                                     "dogproperty",
                                     sMyThrowPropB,
                                     "listtext",
                                     sMyPB,
                                     Now.ToShortDateString,
                                     sMyThrowSource,
                                     "")
                End If

                ' Slot 7's C value is stored in the nine-argument form unless it is "0".
                Dim listItemStringData44 = CType(DogPropC7ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyPC = listItemStringData44.ItemData
                If Not sMyPC = "0" Then
                    'wenn es kein EMPTY ist...
                    Call AddProperty(sGlobalCustomerID, sGlobalAccountName, sMyNewDogID, "dogproperty", sMyThrowPropC, "listtext", sMyPC, Now.ToShortDateString, sMyThrowSource)
                End If
                ' Owner resolution for slot 7 comes from Adress7ComboBox or the Person...7 boxes.
                Dim listItemStringData45 = CType(Adress7ComboBox.SelectedItem, MyListItemStringData)
                Dim sAdressID = listItemStringData45.ItemData
                Dim listItemStringData46 = CType(PersonVisible7ComboBox.SelectedItem, MyListItemStringData)
                Dim sVisible = listItemStringData46.ItemData
                If sAdressID <> "0" Then
                    ' The existing address is linked with the throw date as a short date.
                    Call DogOwnerAddnew(sMyNewDogID, "1", sGlobalCustomerID, sGlobalAccountName, sAdressID, listItemStringData45.Text, "", ThrowDateTimePicker.Value.ToShortDateString)
                Else
                    ' Slot 7 creates a new address only when a last name is present.
                    If PersonLast7TextBox.Text <> "" Then
                        sAdressID = AdressAddnew(sGlobalCustomerID, sGlobalAccountID,
                                                 PersonLast7TextBox.Text,
                                                 PersonFirst7TextBox.Text,
                                                 PersonStreet7TextBox.Text,
                                                 PersonCity7TextBox.Text,
                                                 PersonPlz7TextBox.Text,
                                                 PersonCountry7TextBox.Text, sVisible)

                        ' The display text repeats the name and city just stored with the new
                        ' address.
                        Call DogOwnerAddnew(sMyNewDogID, "1", sGlobalCustomerID, sGlobalAccountName, sAdressID,
                                            PersonLast7TextBox.Text & " " & PersonFirst7TextBox.Text & " (" & PersonCity7TextBox.Text & ")", "",
                                            ThrowDateTimePicker.Value.ToShortDateString)
                    End If
                End If
                ' Index entry for slot 7.
                Call AddObject2Indexer(sGlobalCustomerID, sGlobalAccountName, "dog", sMyNewDogID, DogName7TextBox.Text)
            End If

            ' Slot 8 starts only when DogName8TextBox is non-empty.
            If DogName8TextBox.Text <> "" Then
                ' Gender selection for slot 8 is required once the slot runs.
                Dim listItemStringData47 = CType(DogGender8ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyGender = listItemStringData47.ItemData
                ' Slot 8's dog is created with DogChip8 and the shared litter values.
                Dim sMyNewDogID As String = DogAddnewWithDetails(sGlobalCustomerID, sGlobalAccountName,
                                                                 DogName8TextBox.Text, "", "", 1, sMyGender,
                                                                 BreederTextBox.Tag.ToString, '16.05.2020, ab jetzt wird Zuchtstätte Tag zu Züchterorganisation
                                                                 "", ThrowDateTimePicker.Value, "", "", "", "", DogChip8.Text, sMyBreed8, FatherTextBox.Tag.ToString, MotherTextBox.Tag.ToString, ThrowIDLabel.Text, SourceTextBox.Text)

                ' A stud field holding only spaces still counts as filled and adds an identifier.
                If DogStud8Textbox.Text <> "" Then
                    Dim sMyStudBookIdentifierID As String = ""
                    sMyStudBookIdentifierID = StudBookIdentifierAddnew(sMyNewDogID,                                                  'DogID
                                                                       sGlobalCustomerID,'CustomerID
                                                                       sGlobalAccountName,                                           'Account
                                                                       sMyCountry,                                           'VerbandID
                                                                       DogStud8Textbox.Text,                                         'ExternalDogKey
                                                                       ThrowDateTimePicker.Value.ToString)           'IdentifierCreated
                    ' The promotion for slot 8 depends only on the returned ID being non-empty.
                    If sMyStudBookIdentifierID <> "" Then
                        SetStudBookIdentifierNewestAsMainbyDogID(sMyNewDogID)
                    End If
                End If

                ' Slot 8's A property is skipped on "0".
                Dim listItemStringData48 = CType(DogPropA8ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyPA = listItemStringData48.ItemData
                If Not sMyPA = "0" Then
                    'wenn es kein EMPTY ist...
                    Call AddProperty(sGlobalCustomerID,
                                     sGlobalAccountName,
                                     sMyNewDogID,
                                     "dogproperty",                               'Property
                                     sMyThrowPropA,                               'Subject
                                     "listtext",                                  'PropertyType
                                     sMyPA,                                       'Body
                                     Now.ToShortDateString(),                     'Date
                                     sMyThrowSource,
                                     "")

                End If

                ' Slot 8's B property is skipped on "0".
                Dim listItemStringData49 = CType(DogPropB8ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyPB = listItemStringData49.ItemData
                If Not sMyPB = "0" Then
                    'wenn es kein EMPTY ist...
                    Call AddProperty(sGlobalCustomerID,
                                     sGlobalAccountName,
                                     sMyNewDogID,
                                     "dogproperty",
                                     sMyThrowPropB,
                                     "listtext",
                                     sMyPB,
                                     Now.ToShortDateString,
                                     sMyThrowSource,
                                     "")
                End If

                ' Slot 8's C property is skipped on "0" and otherwise uses the nine-argument form.
                Dim listItemStringData50 = CType(DogPropC8ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyPC = listItemStringData50.ItemData
                If Not sMyPC = "0" Then
                    'wenn es kein EMPTY ist...
                    Call AddProperty(sGlobalCustomerID, sGlobalAccountName, sMyNewDogID, "dogproperty", sMyThrowPropC, "listtext", sMyPC, Now.ToShortDateString, sMyThrowSource)
                End If
                ' Owner resolution for slot 8 starts with Adress8ComboBox.
                Dim listItemStringData51 = CType(Adress8ComboBox.SelectedItem, MyListItemStringData)
                Dim sAdressID = listItemStringData51.ItemData
                Dim listItemStringData52 = CType(PersonVisible8ComboBox.SelectedItem, MyListItemStringData)
                Dim sVisible = listItemStringData52.ItemData
                If sAdressID <> "0" Then
                    ' An existing address links with the entry's Text as the display text.
                    Call DogOwnerAddnew(sMyNewDogID, "1", sGlobalCustomerID, sGlobalAccountName, sAdressID, listItemStringData51.Text, "", ThrowDateTimePicker.Value.ToShortDateString)
                Else
                    ' No last name in slot 8 means no new address and no owner.
                    If PersonLast8TextBox.Text <> "" Then
                        sAdressID = AdressAddnew(sGlobalCustomerID, sGlobalAccountID,
                                                 PersonLast8TextBox.Text,
                                                 PersonFirst8TextBox.Text,
                                                 PersonStreet8TextBox.Text,
                                                 PersonCity8TextBox.Text,
                                                 PersonPlz8TextBox.Text,
                                                 PersonCountry8TextBox.Text, sVisible)

                        ' Display text from the slot 8 boxes, "Last First (City)".
                        Call DogOwnerAddnew(sMyNewDogID, "1", sGlobalCustomerID, sGlobalAccountName, sAdressID,
                                            PersonLast8TextBox.Text & " " & PersonFirst8TextBox.Text & " (" & PersonCity8TextBox.Text & ")", "",
                                            ThrowDateTimePicker.Value.ToShortDateString)
                    End If
                End If
                ' Index entry for slot 8.
                Call AddObject2Indexer(sGlobalCustomerID, sGlobalAccountName, "dog", sMyNewDogID, DogName8TextBox.Text)
            End If

            ' Slot 9 repeats the same steps with controls numbered 9.
            If DogName9TextBox.Text <> "" Then
                ' Gender for slot 9 is required once a name is present.
                Dim listItemStringData53 = CType(DogGender9ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyGender = listItemStringData53.ItemData
                ' DogChip9 supplies slot 9's chip; all other non-name values are shared with the
                ' litter.
                Dim sMyNewDogID As String = DogAddnewWithDetails(sGlobalCustomerID, sGlobalAccountName,
                                                                 DogName9TextBox.Text, "", "", 1, sMyGender,
                                                                 BreederTextBox.Tag.ToString, '16.05.2020, ab jetzt wird Zuchtstätte Tag zu Züchterorganisation
                                                                 "", ThrowDateTimePicker.Value, "", "", "", "", DogChip9.Text, sMyBreed8, FatherTextBox.Tag.ToString, MotherTextBox.Tag.ToString, ThrowIDLabel.Text, SourceTextBox.Text)

                ' Stud key for slot 9 from DogStud9Textbox.
                If DogStud9Textbox.Text <> "" Then
                    Dim sMyStudBookIdentifierID As String = ""
                    sMyStudBookIdentifierID = StudBookIdentifierAddnew(sMyNewDogID,                                                  'DogID
                                                                       sGlobalCustomerID,'CustomerID
                                                                       sGlobalAccountName,                                           'Account
                                                                       sMyCountry,                                           'VerbandID
                                                                       DogStud9Textbox.Text,                                         'ExternalDogKey
                                                                       ThrowDateTimePicker.Value.ToString)           'IdentifierCreated
                    ' The promotion for slot 9 runs only after a successful add.
                    If sMyStudBookIdentifierID <> "" Then
                        SetStudBookIdentifierNewestAsMainbyDogID(sMyNewDogID)
                    End If
                End If

                ' Slot 9 property A uses the litter subject A.
                Dim listItemStringData54 = CType(DogPropA9ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyPA = listItemStringData54.ItemData
                If Not sMyPA = "0" Then
                    'wenn es kein EMPTY ist...
                    Call AddProperty(sGlobalCustomerID,
                                     sGlobalAccountName,
                                     sMyNewDogID,
                                     "dogproperty",                               'Property
                                     sMyThrowPropA,                               'Subject
                                     "listtext",                                  'PropertyType
                                     sMyPA,                                       'Body
                                     Now.ToShortDateString(),                     'Date
                                     sMyThrowSource,
                                     "")

                End If

                ' Slot 9 property B uses the litter subject B.
                Dim listItemStringData55 = CType(DogPropB9ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyPB = listItemStringData55.ItemData
                If Not sMyPB = "0" Then
                    'wenn es kein EMPTY ist...
                    Call AddProperty(sGlobalCustomerID,
                                     sGlobalAccountName,
                                     sMyNewDogID,
                                     "dogproperty",
                                     sMyThrowPropB,
                                     "listtext",
                                     sMyPB,
                                     Now.ToShortDateString,
                                     sMyThrowSource,
                                     "")
                End If

                ' Slot 9 property C uses the litter subject C, in the nine-argument form.
                Dim listItemStringData56 = CType(DogPropC9ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyPC = listItemStringData56.ItemData
                If Not sMyPC = "0" Then
                    'wenn es kein EMPTY ist...
                    Call AddProperty(sGlobalCustomerID, sGlobalAccountName, sMyNewDogID, "dogproperty", sMyThrowPropC, "listtext", sMyPC, Now.ToShortDateString, sMyThrowSource)
                End If
                ' Slot 9's owner comes from Adress9ComboBox or the typed Person...9 fields.
                Dim listItemStringData57 = CType(Adress9ComboBox.SelectedItem, MyListItemStringData)
                Dim sAdressID = listItemStringData57.ItemData
                Dim listItemStringData58 = CType(PersonVisible9ComboBox.SelectedItem, MyListItemStringData)
                Dim sVisible = listItemStringData58.ItemData
                If sAdressID <> "0" Then
                    ' The existing address is linked with the throw date.
                    Call DogOwnerAddnew(sMyNewDogID, "1", sGlobalCustomerID, sGlobalAccountName, sAdressID, listItemStringData57.Text, "", ThrowDateTimePicker.Value.ToShortDateString)
                Else
                    ' Slot 9's typed fields count only with a last name.
                    If PersonLast9TextBox.Text <> "" Then
                        sAdressID = AdressAddnew(sGlobalCustomerID, sGlobalAccountID,
                                                 PersonLast9TextBox.Text,
                                                 PersonFirst9TextBox.Text,
                                                 PersonStreet9TextBox.Text,
                                                 PersonCity9TextBox.Text,
                                                 PersonPlz9TextBox.Text,
                                                 PersonCountry9TextBox.Text, sVisible)

                        ' Display text from the slot 9 boxes.
                        Call DogOwnerAddnew(sMyNewDogID, "1", sGlobalCustomerID, sGlobalAccountName, sAdressID,
                                            PersonLast9TextBox.Text & " " & PersonFirst9TextBox.Text & " (" & PersonCity9TextBox.Text & ")", "",
                                            ThrowDateTimePicker.Value.ToShortDateString)
                    End If
                End If
                ' Index entry for slot 9.
                Call AddObject2Indexer(sGlobalCustomerID, sGlobalAccountName, "dog", sMyNewDogID, DogName9TextBox.Text)
            End If

            ' Slot 10 is the last slot. A litter of more than ten puppies cannot be saved in one
            ' click, because each slot needs its own block and its own numbered controls.
            If DogName10TextBox.Text <> "" Then
                ' Gender for slot 10 must be selected once a name is entered.
                Dim listItemStringData59 = CType(DogGender10ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyGender = listItemStringData59.ItemData
                ' Slot 10's dog uses DogChip10 and the shared litter values.
                Dim sMyNewDogID As String = DogAddnewWithDetails(sGlobalCustomerID, sGlobalAccountName,
                                                                 DogName10TextBox.Text, "", "", 1, sMyGender,
                                                                 BreederTextBox.Tag.ToString, '16.05.2020, ab jetzt wird Zuchtstätte Tag zu Züchterorganisation
                                                                 "", ThrowDateTimePicker.Value, "", "", "", "", DogChip10.Text, sMyBreed8, FatherTextBox.Tag.ToString, MotherTextBox.Tag.ToString, ThrowIDLabel.Text, SourceTextBox.Text)

                ' Stud key for slot 10 from DogStud10Textbox.
                If DogStud10Textbox.Text <> "" Then
                    Dim sMyStudBookIdentifierID As String = ""
                    sMyStudBookIdentifierID = StudBookIdentifierAddnew(sMyNewDogID,                                                  'DogID
                                                                       sGlobalCustomerID,'CustomerID
                                                                       sGlobalAccountName,                                           'Account
                                                                       sMyCountry,                                           'VerbandID
                                                                       DogStud10Textbox.Text,                                         'ExternalDogKey
                                                                       ThrowDateTimePicker.Value.ToString)           'IdentifierCreated
                    ' Promotion for slot 10 only after a non-empty identifier ID.
                    If sMyStudBookIdentifierID <> "" Then
                        SetStudBookIdentifierNewestAsMainbyDogID(sMyNewDogID)
                    End If
                End If

                ' Slot 10 property A is skipped on "0".
                Dim listItemStringData60 = CType(DogPropA10ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyPA = listItemStringData60.ItemData
                If Not sMyPA = "0" Then
                    'wenn es kein EMPTY ist...
                    Call AddProperty(sGlobalCustomerID,
                                     sGlobalAccountName,
                                     sMyNewDogID,
                                     "dogproperty",                               'Property
                                     sMyThrowPropA,                               'Subject
                                     "listtext",                                  'PropertyType
                                     sMyPA,                                       'Body
                                     Now.ToShortDateString(),                     'Date
                                     sMyThrowSource,
                                     "")

                End If

                ' Slot 10 property B is skipped on "0".
                Dim listItemStringData61 = CType(DogPropB10ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyPB = listItemStringData61.ItemData
                If Not sMyPB = "0" Then
                    'wenn es kein EMPTY ist...
                    Call AddProperty(sGlobalCustomerID,
                                     sGlobalAccountName,
                                     sMyNewDogID,
                                     "dogproperty",
                                     sMyThrowPropB,
                                     "listtext",
                                     sMyPB,
                                     Now.ToShortDateString,
                                     sMyThrowSource,
                                     "")

                End If

                ' Slot 10 property C is skipped on "0" and otherwise uses the nine-argument form.
                Dim listItemStringData62 = CType(DogPropC10ComboBox.SelectedItem, MyListItemStringData)
                Dim sMyPC = listItemStringData62.ItemData
                If Not sMyPC = "0" Then
                    'wenn es kein EMPTY ist...
                    Call AddProperty(sGlobalCustomerID, sGlobalAccountName, sMyNewDogID, "dogproperty", sMyThrowPropC, "listtext", sMyPC, Now.ToShortDateString, sMyThrowSource)
                End If
                ' Owner resolution for slot 10 starts with Adress10ComboBox.
                Dim listItemStringData63 = CType(Adress10ComboBox.SelectedItem, MyListItemStringData)
                Dim sAdressID = listItemStringData63.ItemData
                Dim listItemStringData64 = CType(PersonVisible10ComboBox.SelectedItem, MyListItemStringData)
                Dim sVisible = listItemStringData64.ItemData
                If sAdressID <> "0" Then
                    ' An existing address is linked with the entry's Text.
                    Call DogOwnerAddnew(sMyNewDogID, "1", sGlobalCustomerID, sGlobalAccountName, sAdressID, listItemStringData63.Text, "", ThrowDateTimePicker.Value.ToShortDateString)
                Else
                    ' Slot 10 creates a new address only when a last name was typed.
                    If PersonLast10TextBox.Text <> "" Then
                        sAdressID = AdressAddnew(sGlobalCustomerID, sGlobalAccountID,
                                                 PersonLast10TextBox.Text,
                                                 PersonFirst10TextBox.Text,
                                                 PersonStreet10TextBox.Text,
                                                 PersonCity10TextBox.Text,
                                                 PersonPlz10TextBox.Text,
                                                 PersonCountry10TextBox.Text, sVisible)

                        ' Display text from the slot 10 boxes.
                        Call DogOwnerAddnew(sMyNewDogID, "1", sGlobalCustomerID, sGlobalAccountName, sAdressID,
                                            PersonLast10TextBox.Text & " " & PersonFirst10TextBox.Text & " (" & PersonCity10TextBox.Text & ")", "",
                                            ThrowDateTimePicker.Value.ToShortDateString)
                    End If
                End If
                ' Index entry for slot 10; after it the Try block ends, and control reaches the
                ' success message.
                Call AddObject2Indexer(sGlobalCustomerID, sGlobalAccountName, "dog", sMyNewDogID, DogName10TextBox.Text)
            End If

        Catch ex As Exception
            ' The shared handler receives the exception, "n/a" for both text arguments and True.
            ' Records already written by earlier slots stay in place, and the later slots are not
            ' attempted.
            GeneralErrorHandling(ex, "n/a", "n/a", True)
            ' Exit Sub skips the success message below. The Finally block still runs first, so the
            ' form is usable again on this path too.
            Exit Sub
        Finally
            ' Cursor and form are restored after a failed save too, and before the message below,
            ' so the form is usable again once it is closed.
            Me.Cursor = Cursors.Default
            Me.Enabled = True
        End Try
        ' Reached only when the Try finished without an exception. It also appears when every name
        ' box was empty and nothing at all was saved.
        MessageBox.Show(sGlobalResourceTextPuppiesAddDone, AppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
