' Sets every visible caption of the calculator form, and of the other forms it reaches through
' their default instances (Options, Unicon, Power, Root, Var, Help, About), to English, French or
' Norwegian, and records the choice in My.Settings.Language. The Load handler reads that setting
' back, shows Wizard on first run, and applies the matching language before it restores up to five
' recent-file captions. It then resets session values, registers the log file type when Shell is
' on, and opens a log file named on the command line. The update check runs on the TXT
' BackgroundWorker, with the ask field set before each start so the completion handler knows which
' messages to show.
Imports System.IO
Namespace ZalvaTix
Partial Public Class calculator
    Inherits Form

    ''' <summary>
    ''' Writes the stored string that Load compares against, so the next start reapplies the same
    ''' language. The window and About titles append My.Settings.Version. The five recent-file items
    ''' are reset to the placeholder word, so any call made after Load replaces restored file names.
    ''' Captions on other forms change only on their default instances, and a form created with New
    ''' keeps its designer text.
    ''' </summary>
    Public Sub English()
        My.Settings.Language = "English"
        GroupBox5.Text = "Screen"
        GroupBox1.Text = "Numbers"
        GroupBox2.Text = "Operators"
        GroupBox3.Text = "Trigonometry"
        GroupBox7.Text = "Memory Screen"
        GroupBox4.Text = "Functions"
        GroupBox6.Text = "Log"
        Button25.Text = "Cosine"
        Button24.Text = "Sine"
        Text = "ZalvaTix " + My.Settings.Version
        GroupBox8.Text = "Variables"
        Button35.Text = "Add"
        Button36.Text = "Del Selected"
        Button37.Text = "Clear"
        Button38.Text = "Add First Value"
        Button39.Text = "Add Second Value"
        Button40.Text = "Add Result"
        ClearLog.Text = "Clear Log"
        openmenu.Text = "Open"
        opentool.Text = "Open"
        recenttool.Text = "Recent"
        EmptyToolStripMenuItem.Text = "(Empty)"
        EmptyToolStripMenuItem1.Text = "(Empty)"
        EmptyToolStripMenuItem2.Text = "(Empty)"
        EmptyToolStripMenuItem3.Text = "(Empty)"
        EmptyToolStripMenuItem4.Text = "(Empty)"
        clearrecent.Text = "Clear"
        savebutton.Text = "Save"
        SaveToolStripMenuItem.Text = "Save"
        SaveAsToolStripMenuItem.Text = "Save as"
        modemenu.Text = "Mode"
        scientific.Text = "Scientific"
        standard.Text = "Standard"
        optionbut.Text = "Options"
        Options.Text = "-Options-"
        Options.CheckBox1.Text = "Enable Keyboard Shortcuts"
        Options.CheckBox2.Text = "Ask For Log Saving On Exit"
        Options.CheckBox3.Text = "Enable Shell Integration"
        Options.Button1.Text = "Save"
        Options.Button2.Text = "Cancel"
        uniconbutton.Text = "Unit Converter"
        Options.Label1.Text = "Language:"
        Unicon.Text = "ZenvaVel Unit Converter"
        Unicon.Label1.Text = "Conversion Type:"
        Unicon.Label2.Text = "Convert From:"
        Unicon.Label3.Text = "Convert To:"
        Unicon.Button1.Text = "Switch"
        Unicon.Button2.Text = "Send To Screen"
        Unicon.Button3.Text = "Send To Memory"
        Unicon.Button4.Text = "Send To Variables"
        logmenu.Text = "Log"
        shlogtool.Text = "Show/Hide"
        clearlogtool.Text = "Clear"
        copyalltool.Text = "Copy All"
        varmenu.Text = "Variables"
        shvarmenu.Text = "Show/Hide"
        addtool.Text = "Add"
        addftool.Text = "Add First Value"
        addstool.Text = "Add Second Value"
        addrtool.Text = "Add Result"
        vardel.Text = "Delete Selected"
        varclear.Text = "Clear"
        functionsmenu.Text = "Operators/Functions"
        trigomenu.Text = "Trigonometry"
        pitool.Text = "Insert π"
        pi2tool.Text = "Insert π/2"
        pi3tool.Text = "Insert π/3"
        pi4tool.Text = "Insert π/4"
        pi6tool.Text = "Insert π/6"
        sine.Text = "Sine"
        cosine.Text = "Cosine"
        tangent.Text = "Tangent"
        deletetool.Text = "Delete"
        Ctool.Text = "Clear"
        cetool.Text = "Clear All"
        memmenu.Text = "Memory"
        memsave.Text = "Save"
        memload.Text = "Load"
        memclear.Text = "Clear"
        helpbut.Text = "Help"
        Help.Text = "ZalvaTix Help"
        aboutbutton.Text = "About"
        About.Text = "About ZalvaTix " + My.Settings.Version
        Power.Text = "-Select Your Value-"
        Power.Label1.Text = "Select Your Value"
        Power.Button2.Text = "Cancel"
        Root.Text = "-Select Your Value-"
        Root.Label1.Text = "Select Your Value"
        Root.Button2.Text = "Cancel"
        Var.Text = "-Select Your Value-"
        Var.Label1.Text = "Select Your Value"
        Var.Button2.Text = "Cancel"
        ClearLogToolStripMenuItem.Text = "Clear Log"
        ShowHideLogToolStripMenuItem.Text = "Show/Hide Log"
        HelpToolStripMenuItem2.Text = "Help"
        AboutToolStripMenuItem.Text = "About"
        ExitToolStripMenuItem.Text = "Exit"
        CopyAllToolStripMenuItem.Text = "Copy All"
        SaveLogToolStripMenuItem1.Text = "Save Log"
        LoadLogToolStripMenuItem.Text = "Load Log"
        ClearLogToolStripMenuItem.Text = "Clear Log"
        ExitToolStripMenuItem2.Text = "Exit"
        My.Settings.Language = "English"
    End Sub
    ''' <summary>
    ''' Sets the same controls, in the same order, as English and Norsk. A control added to the form
    ''' needs its caption in all three methods, or it keeps the previous language's text after a
    ''' switch.
    ''' </summary>
    Public Sub French()
        My.Settings.Language = "French"
        GroupBox5.Text = "Ecran"
        GroupBox1.Text = "Nombres"
        GroupBox2.Text = "Opérateurs"
        GroupBox3.Text = "Trigonométrie"
        GroupBox7.Text = "Ecran De Mémoire"
        GroupBox4.Text = "Fonctions"
        GroupBox6.Text = "Historique"
        Button25.Text = "Cosinus"
        Button24.Text = "Sinus"
        Text = "Calculatrice ZenvaVel " + My.Settings.Version
        GroupBox8.Text = "Variables"
        Button35.Text = "Ajouter"
        Button36.Text = "Supprimer La Sélection"
        Button37.Text = "Vider"
        Button38.Text = "Ajouter La Première Valeur"
        Button39.Text = "Ajouter La Deuxième Valeur"
        Button40.Text = "Ajouter Le Résultat"
        ClearLog.Text = "Vider L'Historique"
        openmenu.Text = "Ouvrir"
        opentool.Text = "Ouvrir"
        recenttool.Text = "Récent"
        EmptyToolStripMenuItem.Text = "(Vide)"
        EmptyToolStripMenuItem1.Text = "(Vide)"
        EmptyToolStripMenuItem2.Text = "(Vide)"
        EmptyToolStripMenuItem3.Text = "(Vide)"
        EmptyToolStripMenuItem4.Text = "(Vide)"
        clearrecent.Text = "Vider"
        savebutton.Text = "Enregistrer"
        SaveToolStripMenuItem.Text = "Enregistrer"
        SaveAsToolStripMenuItem.Text = "Enregistrer sous"
        modemenu.Text = "Mode"
        scientific.Text = "Scientifique"
        standard.Text = "Standard"
        optionbut.Text = "Options"
        Options.Text = "-Options-"
        Options.CheckBox1.Text = "Activer Les Racourcis Clavier"
        Options.CheckBox2.Text = "Demander D'Enregistrer En Quittant"
        Options.CheckBox3.Text = "Activer L'Integration Shell"
        Options.Button1.Text = "Enregistrer"
        Options.Button2.Text = "Annuler"
        uniconbutton.Text = "Convertisseur D'Unités"
        Options.Label1.Text = "Langue:"
        Unicon.Text = "Convertisseur D'Unités ZenvaVel"
        Unicon.Label1.Text = "Type De Conversion:"
        Unicon.Label2.Text = "Convertir Du:"
        Unicon.Label3.Text = "Convertir A:"
        Unicon.Button1.Text = "Echanger"
        Unicon.Button2.Text = "Envoyer A L'Ecran"
        Unicon.Button3.Text = "Envoyer A La Mémoire"
        Unicon.Button4.Text = "Envoyer Au Variables"
        logmenu.Text = "Historique"
        shlogtool.Text = "Montrer/Masquer"
        clearlogtool.Text = "Vider"
        copyalltool.Text = "Copier Tout"
        varmenu.Text = "Variables"
        shvarmenu.Text = "Montrer/Masquer"
        addtool.Text = "Ajouter"
        addftool.Text = "Ajouter La Première Valeur"
        addstool.Text = "Ajouter La Deuxième Valeur"
        addrtool.Text = "Ajouter Le Résultat"
        vardel.Text = "Supprimer La Sélection"
        varclear.Text = "Vider"
        functionsmenu.Text = "Opérateurs/Fonctions"
        trigomenu.Text = "Trigonometrie"
        pitool.Text = "Insérer π"
        pi2tool.Text = "Insérer π/2"
        pi3tool.Text = "Insérer π/3"
        pi4tool.Text = "Insérer π/4"
        pi6tool.Text = "Insérer π/6"
        sine.Text = "Sinus"
        cosine.Text = "Cosinus"
        tangent.Text = "Tangent"
        deletetool.Text = "Supprimer"
        Ctool.Text = "Vider"
        cetool.Text = "Tour Vider"
        memmenu.Text = "Mémoire"
        memsave.Text = "Enregistrer"
        memload.Text = "Charger"
        memclear.Text = "Vider"
        helpbut.Text = "Aide"
        Help.Text = "Aide Calculatrice ZenvaVel"
        aboutbutton.Text = "A Propos"
        About.Text = "A Propos De La Calculatrice ZenvaVel " + My.Settings.Version
        Power.Text = "-Sélectionez Votre Valeur-"
        Power.Label1.Text = "Sélectionez Votre Valeur"
        Power.Button2.Text = "Annuler"
        Root.Text = "-Sélectionez Votre Valeur-"
        Root.Label1.Text = "Sélectionez Votre Valeur"
        Root.Button2.Text = "Annuler"
        Var.Text = "-Sélectionez Votre Valeur-"
        Var.Label1.Text = "Sélectionez Votre Valeur"
        Var.Button2.Text = "Annuler"
        ClearLogToolStripMenuItem.Text = "Vider L'Historique"
        ShowHideLogToolStripMenuItem.Text = "Montrer/Masquer L'Historique"
        HelpToolStripMenuItem2.Text = "Aide"
        AboutToolStripMenuItem.Text = "About"
        ExitToolStripMenuItem.Text = "Quitter"
        CopyAllToolStripMenuItem.Text = "Coier Tout"
        SaveLogToolStripMenuItem1.Text = "Enregistrer L'Historique"
        LoadLogToolStripMenuItem.Text = "Ouvrir L'Historique"
        ClearLogToolStripMenuItem.Text = "Vider L'Historique"
        ExitToolStripMenuItem2.Text = "Quitter"
        My.Settings.Language = "French"
    End Sub
    ''' <summary>
    ''' Mirrors English and French control for control. The stored value is "Norsk", and that exact
    ''' string is what Load and the message branches test for.
    ''' </summary>
    Public Sub Norsk()
        My.Settings.Language = "Norsk"
        GroupBox5.Text = "Skjerm"
        GroupBox1.Text = "Tall"
        GroupBox2.Text = "Operatører"
        GroupBox3.Text = "Trigonometri"
        GroupBox7.Text = "Minne Skjerm"
        GroupBox4.Text = "Funksjoner"
        GroupBox6.Text = "Logg"
        Button25.Text = "Cosinus"
        Button24.Text = "Sinus"
        Text = "ZenvaVel Kalkulator " + My.Settings.Version
        GroupBox8.Text = "Variabler"
        Button35.Text = "Legg"
        Button36.Text = "Slett Valgt"
        Button37.Text = "Fjern"
        Button38.Text = "Legg Første Verdi"
        Button39.Text = "Legg Anddre Verdi"
        Button40.Text = "Legg Resultat"
        ClearLog.Text = "Fjern Logg"
        openmenu.Text = "Åpen"
        opentool.Text = "Åpen"
        recenttool.Text = "Tidligere"
        EmptyToolStripMenuItem.Text = "(Tom)"
        EmptyToolStripMenuItem1.Text = "(Tom)"
        EmptyToolStripMenuItem2.Text = "(Tom)"
        EmptyToolStripMenuItem3.Text = "(Tom)"
        EmptyToolStripMenuItem4.Text = "(Tom)"
        clearrecent.Text = "Fjern"
        savebutton.Text = "Lagre"
        SaveToolStripMenuItem.Text = "Lagre"
        SaveAsToolStripMenuItem.Text = "Lagre som"
        modemenu.Text = "Modus"
        scientific.Text = "Vitenskapelig"
        standard.Text = "Standard"
        optionbut.Text = "Instillinger"
        Options.Text = "Instillinger"
        Options.CheckBox1.Text = "Aktiver Hurtigtaster"
        Options.CheckBox2.Text = "Spør For Lagring"
        Options.CheckBox3.Text = "Aktiver Shell Integrasjon"
        Options.Button1.Text = "Lagre"
        Options.Button2.Text = "Avbryt"
        uniconbutton.Text = "Enhet Konverter"
        Options.Label1.Text = "Språk:"
        Unicon.Text = "ZenvaVel Enhet Konverter"
        Unicon.Label1.Text = "Konverteringstype:"
        Unicon.Label2.Text = "Konverter Fra:"
        Unicon.Label3.Text = "Konverter Til:"
        Unicon.Button1.Text = "Bytt"
        Unicon.Button2.Text = "Send Til Skjerm"
        Unicon.Button3.Text = "Send Til Minne"
        Unicon.Button4.Text = "Send Til Variabler"
        logmenu.Text = "Logg"
        shlogtool.Text = "Vis/Skjul"
        clearlogtool.Text = "Fjern"
        copyalltool.Text = "Kopiere Alle"
        varmenu.Text = "Variabler"
        shvarmenu.Text = "Vis/Skjul"
        addtool.Text = "Legg"
        addftool.Text = "Legg Første Verdi"
        addstool.Text = "Legg Anddre Verdi"
        addrtool.Text = "Legg Resultat"
        vardel.Text = "Slett Valgt"
        varclear.Text = "Fjern"
        functionsmenu.Text = "Operatører/Funksjoner"
        trigomenu.Text = "Trigonometri"
        pitool.Text = "Sette Inn π"
        pi2tool.Text = "Sette Inn π/2"
        pi3tool.Text = "Sette Inn π/3"
        pi4tool.Text = "Sette Inn π/4"
        pi6tool.Text = "Sette Inn π/6"
        sine.Text = "Sinus"
        cosine.Text = "Cosinus"
        tangent.Text = "Tangent"
        deletetool.Text = "Slett"
        Ctool.Text = "Fjern"
        cetool.Text = "Fjern Alee"
        memmenu.Text = "Minne"
        memsave.Text = "Lagre"
        memload.Text = "Beregninger"
        memclear.Text = "Fjern"
        helpbut.Text = "Hjelp"
        Help.Text = "ZenvaVel Kalkulator Hjelp"
        aboutbutton.Text = "Om"
        About.Text = "Om ZenvaVel Kalkulator " + My.Settings.Version
        Power.Text = "Velg Din Verdi"
        Power.Label1.Text = "Velg Din Verdi"
        Power.Button2.Text = "Avbryt"
        Root.Text = "Velg Din Verdi"
        Root.Label1.Text = "Velg Din Verdi"
        Root.Button2.Text = "Avbryt"
        Var.Text = "Velg Din Verdi"
        Var.Label1.Text = "Velg Din Verdi"
        Var.Button2.Text = "Avbryt"
        ClearLogToolStripMenuItem.Text = "Fjern Logg"
        ShowHideLogToolStripMenuItem.Text = "Vis/Skjul Logg"
        HelpToolStripMenuItem2.Text = "Hjelp"
        AboutToolStripMenuItem.Text = "Om"
        ExitToolStripMenuItem.Text = "Avslutt"
        CopyAllToolStripMenuItem.Text = "Kopier Alle"
        SaveLogToolStripMenuItem1.Text = "Lagre Logg"
        LoadLogToolStripMenuItem.Text = "Beregninger Logg"
        ClearLogToolStripMenuItem.Text = "Fjern Logg"
        ExitToolStripMenuItem2.Text = "Avslutt"
        My.Settings.Language = "Norsk"
    End Sub
    Private Sub calculator_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Numbers are turned into text with the invariant culture, so the decimal mark on screen and
        ' in the log is the "." that Val reads back, whatever the system's culture.
        System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.InvariantCulture
        ' ShowDialog blocks until Wizard closes, so the language and other settings read below
        ' already include anything it stored. Frst is then set so that later starts skip it, and
        ' the Save at the end of this handler persists the flag.
        If My.Settings.Frst = False Then
            Wizard.ShowDialog()
            My.Settings.Frst = True
        End If
        ' Only these three exact strings match. Any other value, including an empty one, leaves
        ' the designer captions in place. This step must come before the recent-file restore
        ' below, because each language method resets those five items to its own placeholder.
        If My.Settings.Language = "English" Then
            English()
        ElseIf My.Settings.Language = "French" Then
            French()
        ElseIf My.Settings.Language = "Norsk" Then
            Norsk()
        End If
        ' The check at start uses NoPrompt, which clears ask, so the user hears back only if a
        ' different version is published.
        If My.Settings.update = True Then
            NoPrompt()
        End If
        ' rc1 through rc5 fill the five recent items in order. An empty setting marks an unused
        ' slot, which keeps the localized placeholder set just above.
        If My.Settings.rc1 <> "" Then
            EmptyToolStripMenuItem.Text = My.Settings.rc1
        End If
        If My.Settings.rc2 <> "" Then
            EmptyToolStripMenuItem1.Text = My.Settings.rc2
        End If
        If My.Settings.rc3 <> "" Then
            EmptyToolStripMenuItem2.Text = My.Settings.rc3
        End If
        If My.Settings.rc4 <> "" Then
            EmptyToolStripMenuItem3.Text = My.Settings.rc4
        End If
        If My.Settings.rc5 <> "" Then
            EmptyToolStripMenuItem4.Text = My.Settings.rc5
        End If
        ' These values are reset on every start and saved at the end of this handler, so nothing
        ' from a previous session carries into the first calculation.
        My.Settings.val1 = 0
        My.Settings.val2 = 0
        My.Settings.lbl1 = True
        My.Settings.lbl2 = False
        My.Settings.eq = False
        ' Registration runs on every start while Shell is on. An empty value name sets a key's
        ' default value. Here .vbtlog points to the vbtlogfile class, whose open command passes
        ' the chosen file to this executable, both in quotes so that spaces in them are kept.
        If My.Settings.Shell = True Then
            ' Writing under ClassesRoot can fail, for example without the rights to change it. Any
            ' such exception is swallowed, the association is left as it was, and loading goes on.
            Try
                My.Computer.Registry.ClassesRoot.CreateSubKey(".vbtlog").SetValue("", "vbtlogfile")
                My.Computer.Registry.ClassesRoot.CreateSubKey("vbtlogfile").SetValue("", "ZalvaTix log file")
                My.Computer.Registry.ClassesRoot.CreateSubKey("vbtlogfile\Shell\Open\command").SetValue("", """" & Application.ExecutablePath & """ ""%1""")
                My.Computer.Registry.ClassesRoot.CreateSubKey("vbtlogfile\DefaultIcon").SetValue("", "C:\Calculator\Shell.ico")
            Catch ex As Exception
            End Try
        End If
        ' Command() returns the command-line text after the executable's name, which is empty on a
        ' normal start. The open command registered above passes the file path there.
        Dim cmdLine As String = Command()
        If cmdLine <> String.Empty Then
            ' Every quote is removed and the rest is taken as one path, so a quoted path with
            ' spaces survives. For example, "C:\My Logs\a.vbtlog" becomes C:\My Logs\a.vbtlog. Any
            ' extra argument would become part of that path and fail in the reader.
            Dim filepath As String = cmdLine.Replace("""", "")
            ' The whole file is read into TextBox4 first, so shlog and addentry run with the
            ' loaded text on screen. log is copied from the box, not from the reader.
            Try
                Dim reader As New StreamReader(filepath)
                TextBox4.Text = reader.ReadToEnd
                reader.Close()
                shlog()
                log = TextBox4.Text
                addentry()
            Catch ex As Exception
                ' The error text is chosen by the same three language strings. With any other
                ' stored value, a failed open shows no message at all. ex.ToString includes the
                ' exception type, message and stack trace.
                If My.Settings.Language = "English" Then
                    MsgBox("Invalid log file" & Chr(13) & Chr(10) & ex.ToString & Chr(13) & Chr(10) & "Please send that code to feedback@mail.example" & Chr(13) & Chr(10) & "Thank you.", MsgBoxStyle.Critical)
                ElseIf My.Settings.Language = "French" Then
                    MsgBox("Fichier invalide" & Chr(13) & Chr(10) & ex.ToString & Chr(13) & Chr(10) & "Veuilez envoyer ce code à feedback@mail.example" & Chr(13) & Chr(10) & "Merci.", MsgBoxStyle.Critical)
                ElseIf My.Settings.Language = "Norsk" Then
                    MsgBox("Ugyldig loggfil" & Chr(13) & Chr(10) & ex.ToString & Chr(13) & Chr(10) & "Vennligst send den koden til feedback@mail.example" & Chr(13) & Chr(10) & "Takk.", MsgBoxStyle.Critical)
                End If
            End Try
        End If
        If My.Settings.Frst = True Then
        Else
            My.Computer.FileSystem.CreateDirectory("C:\Calculator")
            My.Computer.FileSystem.WriteAllBytes("C:\Calculator\Shell.ico", My.Resources.application_x_rar, False)
        End If
        ' Persists the first-run flag and the values reset above, even when the log file failed to
        ' open.
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' The update check: TXT reads the newest version number, published as text at UpdateUrl. ask
    ''' is False for the check at start, which tells only of a newer version, and True for the
    ''' check on demand, which also tells when there is none and when the address gives no answer.
    ''' </summary>
    Private ask As Boolean
    ''' <summary>
    ''' ask is set before the worker starts, because the completion handler reads it on the UI
    ''' thread once the download ends.
    ''' </summary>
    Private Sub NoPrompt()
        ask = False
        TXT.RunWorkerAsync()
    End Sub
    ''' <summary>
    ''' RunWorkerAsync throws InvalidOperationException while the worker is busy, so a click during
    ''' a check, including the one at start, does nothing. This also keeps the running check's ask
    ''' value from being changed under it.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        If Not TXT.IsBusy Then
            ask = True
            TXT.RunWorkerAsync()
        End If
    End Sub
    ''' <summary>
    ''' Runs on a pool thread and touches no controls. An exception from the download, such as a
    ''' network failure or a bad UpdateUrl, is caught by the BackgroundWorker and surfaces as
    ''' e.Error in the completion handler. Trim drops surrounding whitespace, so a published "2.1"
    ''' followed by a newline compares as "2.1".
    ''' </summary>
    Private Sub TXT_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles TXT.DoWork
        Using client As New System.Net.WebClient()
            e.Result = client.DownloadString(My.Settings.UpdateUrl).Trim()
        End Using
    End Sub
    ''' <summary>
    ''' Runs on the UI thread after DoWork ends. e.Error is tested first, because reading e.Result
    ''' after a failure throws. With Version "2.0" and a published "2.1", the plain string
    ''' inequality reports 2.1 as available in both modes. Any difference counts, not only a higher
    ''' number. An equal string is announced only on demand, and a failure is reported only on
    ''' demand.
    ''' </summary>
    Private Sub TXT_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles TXT.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            If ask Then
                If My.Settings.Language = "English" Then
                    MsgBox("Cannot reach the update server", MsgBoxStyle.Critical)
                ElseIf My.Settings.Language = "French" Then
                    MsgBox("Impossible de joindre le serveur de mise à jour", MsgBoxStyle.Critical)
                ElseIf My.Settings.Language = "Norsk" Then
                    MsgBox("Kan ikke nå oppdateringsserveren", MsgBoxStyle.Critical)
                End If
            End If
        ElseIf e.Result <> My.Settings.Version Then
            If My.Settings.Language = "English" Then
                MsgBox("Version " & e.Result & " is available!", MsgBoxStyle.Information)
            ElseIf My.Settings.Language = "French" Then
                MsgBox("La version " & e.Result & " est disponible!", MsgBoxStyle.Information)
            ElseIf My.Settings.Language = "Norsk" Then
                MsgBox("Versjon " & e.Result & " er tilgjengelig!", MsgBoxStyle.Information)
            End If
        ElseIf ask Then
            If My.Settings.Language = "English" Then
                MsgBox("You have the newest version", MsgBoxStyle.Information)
            ElseIf My.Settings.Language = "French" Then
                MsgBox("Vous avez la dernière version", MsgBoxStyle.Information)
            ElseIf My.Settings.Language = "Norsk" Then
                MsgBox("Du har den nyeste versjonen", MsgBoxStyle.Information)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clicking Button34 does only what del does.
    ''' </summary>
    Private Sub Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button34.Click
        del()
    End Sub
End Class
End Namespace
