''' <summary>
''' Holds the program's user-facing texts as public, module-level strings, mostly in German. They
''' are grouped into general messages, pedigree PDF labels, litter statuses, report titles, HTML
''' icon snippets, pedigree sheet labels and PDF footer text. Being Public variables rather than
''' constants, any of them can be reassigned at run time, and the new text is seen by whatever reads
''' the field afterwards.
''' </summary>
Module modLocalisation

    ''' <summary>
    ''' The text ends with a space, so anything appended to it stays separated from the sentence.
    ''' </summary>
    Public GlobalTextCommonNoFunctionMessage As String = "Diese Funktion wurde in dieser Version noch nicht umgesetzt. "
    Public GlobalTextCommonCreated As String = "Erstellt"
    Public GlobalTextCommonUpdated As String = "Bearbeitet"
    Public GlobalTextCommonNoentry As String = "<kein Eintrag>"
    Public GlobalTextCommonNewentry As String = "<Neuer Eintrag>"
    Public GlobalTextCommonNotFound As String = "<nicht gefunden>"
    Public GlobalTextCommonEntries As String = "Einträge"
    Public GlobalTextCommonNoData As String = "no data"
    Public GlobalTextCreateHealthEntryFirst As String = "Bitte erstellen Sie zuerst einen Gesundheitswert."
    Public GlobalTextCreatePropertyEntryFirst As String = "Bite erstellen Sie zuerst eine Eigenschaft."

    Public sGlobalResourceTextCommonMissingDataInField As String = "Dieses Feld muss einen Wert/Text enthalten!"
    Public sGlobalResourceTextErrorMessage As String = "Daten konnten nicht gelesen werden."

    'pedigree pdf
    Public sGlobalRessourceTextOrigin As String = "Quelle"
    Public sGlobalResourceTextDogMale As String = "Rüde"
    Public sGlobalResourceTextDogFemale As String = "Hündin"
    Public sGlobalResourceTextThrow As String = "Wurf"
    Public sGlobalResourceTextKennel As String = "Zuchtstätte"
    Public sGlobalResourceTextLittersTotal As String = "Total Nachkommen"
    Public sGlobalResourceTextDogMales As String = "Rüden"
    Public sGlobalResourceTextDogFemales As String = "Hündinnen"
    Public sGlobalResourceTextThrows As String = "Würfe"

    'breed status
    Public sGlobalResourceTextBreedThrowStatus1 As String = "Geplant"
    Public sGlobalResourceTextBreedThrowStatus2 As String = "Gedeckt"
    Public sGlobalResourceTextBreedThrowStatus3 As String = "Geworfen"
    Public sGlobalResourceTextBreedThrowStatus4 As String = "Abschluss"

    'reports
    Public sGlobalResourceTextBreedKennelControl As String = "Zuchtstättenkontrolle"
    Public sGlobalResourceTextBreedLitterControl As String = "Wurfkontrolle"
    Public sGlobalResourceTextBreedPuppyControl As String = "Welpenkontrolle"
    Public sGlobalResourceTextBreedDeceaseReport As String = "Ablebenmeldung"
    Public sGlobalResourceTextBreedLitterReport As String = "Wurfmeldung"
    Public sGlobalResourceTextBreedCoverReport As String = "Deckmeldung"
    Public sGlobalResourceTextBreedInfoReport As String = "Informationsmeldung"

    'characters
    Public sGlobalResourceTextDogMaleWebIcon As String = "<i class=""fa fa-mars""></i>"
    Public sGlobalResourceTextDogFemaleWebIcon As String = "<i class=""fa fa-venus""></i>"
    ''' <summary>
    ''' Unlike the two Font Awesome icons above, these Bootstrap glyphicon strings hold only an
    ''' opening span tag. Any HTML they are inserted into must supply its own closing &lt;/span&gt;.
    ''' </summary>
    Public sGlobalResourceTextKennelWebIcon As String = "<span class=""glyphicon glyphicon-home"">"
    Public sGlobalResourceTextStatsWebIcon As String = "<span class=""glyphicon glyphicon-signal"">"
    Public sGlobalResourceTextThrowWebIcon As String = "<span class=""glyphicon glyphicon-leaf"">"

    'pedigree sheet
    Public sGlobalResourceTextGeneration As String = "Gen."
    Public sGlobalResourceTextInzucht As String = "Inzucht"
    Public sGlobalResourceTextAhnenverlust As String = "Ahnenverlust"
    Public sGlobalResourceTextYear As String = "Jahr(e)"
    ''' <summary>
    ''' Both calculation-not-possible texts share the same wording, so changing one does not change
    ''' the other.
    ''' </summary>
    Public sGlobalResourceTextCalcAKVnotPossible As String = "zuwenig Ahnen"
    Public sGlobalResourceTextCalcIZVnotPossible As String = "zuwenig Ahnen"
    Public sGlobalResourceTextGenError As String = "error on create"

    'pdf
    Public sGlobalResourceTextPDFCreated As String = "Created:"
    Public sGlobalResourceTextPDFCreatedBy As String = "by SelmeLix - www.product.example"

    Public sGlobalResourceTextPuppiesAddDone As String = "Die Nachkommen wurden erfasst."
    ''' <summary>
    ''' The dot comes before the word here, unlike sGlobalResourceTextGeneration, so the two labels
    ''' are not interchangeable.
    ''' </summary>
    Public sGlobalResourceTextGenerations As String = ".Gen"

    ''' <summary>
    ''' LangCode is never read and no text field is altered, so the texts stay as initialised above
    ''' whatever code is passed, and the result is always True.
    ''' </summary>
    Public Function ChangeLang(ByVal LangCode As String)

        ChangeLang = True

    End Function

End Module
