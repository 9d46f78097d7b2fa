Imports TreeksLicensingLibrary2.EasyIntegration


''' <summary>
''' Holds the one licensing interface instance and the Polish text for its registration form, so any
''' code that calls LoadCustomTranslation works on the same tlli.
''' </summary>
Module TLLModule

    'Tablice wklej zamiast pustej tablicy poniżej:
    Private bytInitChunk() As Byte = {}

    ''' <summary>
    ''' Clears the list before adding, so calling this again replaces the translations instead of
    ''' appending a second copy.
    ''' </summary>
    Sub LoadCustomTranslation()
        ' Reading tlli here runs the module's field initializers first, so the interface already
        ' exists when the list is cleared.
        tlli.RegistrationFormTranslations.Clear()
        ' The list takes plain strings with no keys, so entries can only be told apart by their
        ' position; keep the count and order when editing text, and change wording in place rather
        ' than inserting or removing lines.
        tlli.RegistrationFormTranslations.Add("Licencja aktywowana. You can enter new license below.")
        ' The trailing space here and the leading space in the next entry are part of the stored
        ' text, so keep them.
        tlli.RegistrationFormTranslations.Add("Hardware ID: ")
        tlli.RegistrationFormTranslations.Add(" (kliknij dwukrotnie by skopiować)")
        tlli.RegistrationFormTranslations.Add("Szukam licencji online. Poczekaj chwilę.")
        tlli.RegistrationFormTranslations.Add("Licencja została automatycznie aktywowana")
        tlli.RegistrationFormTranslations.Add("Zamknij")
        tlli.RegistrationFormTranslations.Add("Wprowadź klucz licencyjny")
        tlli.RegistrationFormTranslations.Add("Poczekaj chwilę...")
        tlli.RegistrationFormTranslations.Add("Licencja została aktywowana, dziękujemy!")
        tlli.RegistrationFormTranslations.Add("Nie można się teraz połączyć z serwerem licencyjnym. Czy chcesz spróbować wykonać aktywację offline?")
        tlli.RegistrationFormTranslations.Add("W celu aktywacji należy podać poprawny adres email.")
        tlli.RegistrationFormTranslations.Add("All files (*.*)")

        ' This repeats an earlier entry but is still added as its own item; deleting it as a
        ' duplicate would move every later entry up by one.
        tlli.RegistrationFormTranslations.Add("Poczekaj chwilę...")
        tlli.RegistrationFormTranslations.Add("E-mail")
        tlli.RegistrationFormTranslations.Add("Serial number")
        tlli.RegistrationFormTranslations.Add("Anuluj")
        tlli.RegistrationFormTranslations.Add("Zarejestruj")
        tlli.RegistrationFormTranslations.Add("Kup licencję")
        tlli.RegistrationFormTranslations.Add("Wgraj plik z licencją")
        tlli.RegistrationFormTranslations.Add("Dane licencji")
        tlli.RegistrationFormTranslations.Add("Pokaż więcej opcji")
        tlli.RegistrationFormTranslations.Add("Przenieś...")
        tlli.RegistrationFormTranslations.Add("Offline...")
        tlli.RegistrationFormTranslations.Add("Automatyczna...")
        tlli.RegistrationFormTranslations.Add("Skasuj licencję")
        tlli.RegistrationFormTranslations.Add("Kopiuj ID")
        tlli.RegistrationFormTranslations.Add("Licencja został zdezaktywowana.")
        tlli.RegistrationFormTranslations.Add("Licencja została usunięta.")
        tlli.RegistrationFormTranslations.Add("Hardware ID został skopiowany do schowka.")
        tlli.RegistrationFormTranslations.Add("Jak?")
        tlli.RegistrationFormTranslations.Add("Licencja jest aktywna. Posiadacz:")
        tlli.RegistrationFormTranslations.Add("Jak aktywować licencję offline")
        ' The step numbers are literal text, so moving these four entries does not renumber them.
        tlli.RegistrationFormTranslations.Add("1. Zapisz hardware ID:")
        tlli.RegistrationFormTranslations.Add("2. Zapisz adres do aktywacji produktu:")
        tlli.RegistrationFormTranslations.Add("3. Z dowolnego komputera podłączonego do Internetu wejdź na stronę aktywacji, wpisz Hardware ID oraz adres email i pobierz plik licencji.")
        tlli.RegistrationFormTranslations.Add("4. Skopiuj plik licencji na komputer ten komputer i zarejestruj go.")

    End Sub

    ''' <summary>
    ''' Module fields are initialized in textual order, so bytInitChunk is assigned before this
    ''' constructor reads it. Keep that declaration above this one.
    ''' </summary>
    Public tlli As TLLInterface = New TLLInterface(bytInitChunk, "YOUR_LICENSING_INIT_KEY", False)

End Module
