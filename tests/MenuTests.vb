Imports R = EasyZ3AO.My.Resources.Resources

Public Class MenuTests

    ''' <summary>
    ''' The program's real INI file under the user's Documents folder, which WithIni overwrites and
    ''' then restores.
    ''' </summary>
    Private Shared ReadOnly ini As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Dratefen", "Easy_Z_3AO", "Easy_Z_3AO.ini")

    ''' <summary>
    ''' Runs the test with the program's INI file holding those lines, and puts back what was
    ''' there before.
    ''' </summary>
    Private Shared Sub WithIni(ByVal lines() As String, ByVal test As Action)
        ' Nothing marks that there was no file, so the finally block deletes the file rather than
        ' writing an empty one back.
        Dim before() As String = If(File.Exists(ini), File.ReadAllLines(ini), Nothing)
        Directory.CreateDirectory(Path.GetDirectoryName(ini))
        File.WriteAllLines(ini, lines)
        Try
            ' The overload without a Wizard argument, so the body opens its own Wizards and can
            ' start the program more than once against the same file.
            Wizard.Run(test)
        Finally
            If before Is Nothing Then File.Delete(ini) Else File.WriteAllLines(ini, before)
        End Try
    End Sub

    <Fact>
    Public Sub ChoosingItalianIsStoredAndTheNextStartIsInItalian()
        ' With an empty file, the second Wizard is a fresh start that can only be in Italian by
        ' reading the language stored by the menu choice.
        WithIni({}, Sub()
                        Using w As New Wizard() With {.Language = "it"}
                            w.Form.ToolStripMenuItem9.PerformClick()
                            ' The language dialog is answered with Wizard.Language, and the
                            ' restart warning must be the only message.
                            Assert.Equal({R.avvertimentoRestart}, w.Messages)
                        End Using
                        Assert.Equal("it", clsINI.INI_LEGGI(ini, "GENERAL", "LANGUAGE", ""))
                        Using w As New Wizard()
                            ' Texts of the new form's button, status box and parity box that show
                            ' it was built in Italian.
                            Assert.Equal({"Avanti >", "Non connesso", "Nessuna"}, {w.Form.btnAvanti.Text, w.Form.txtStato.Text, w.Form.cmbModbusParity.Text})
                        End Using
                    End Sub)
    End Sub

    <Fact>
    Public Sub CheckForUpdatesComparesWithTheVersionInTheNamedFile()
        Dim xml As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & ".xml")
        ' Each case pairs the version written to the XML file and the answer given to messages
        ' with the first message expected: v999 gives the new-version message, v100 the up-to-date
        ' one, and no file the update message.
        For Each c In {({"v999", "Cancel"}, R.nuovaVersione), ({"v100", "OK"}, R.versioneAggiornata), ({Nothing, "OK"}, R.Aggiornamento)}
            ' In the third case nothing is written, and the file deleted at the end of the
            ' previous pass is missing.
            If c.Item1(0) IsNot Nothing Then File.WriteAllText(xml, "<z3ao><version>" & c.Item1(0) & "</version><url>http://localhost/z3ao</url></z3ao>")
            WithIni({"[GENERAL]", "UPDATE=" & xml, "UPDATE-NAME=z3ao"},
                    Sub()
                        ' The answer, parsed from the case's text, is given to every message the
                        ' check shows; only the first message's text is compared.
                        Using w As New Wizard() With {.Answer = CType([Enum].Parse(GetType(DialogResult), c.Item1(1)), DialogResult)}
                            w.Form.ToolStripMenuItem12.PerformClick()
                            Assert.Equal(c.Item2, w.Messages(0))
                        End Using
                    End Sub)
            File.Delete(xml)
        Next
    End Sub

    <Fact>
    Public Sub HelpOpensTheFileNextToTheExecutableFromTheButtonAndTheMenu()
        Dim help As String = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, R.HelpFile))
        ' Page anchors the help file must hold; pages 13 to 16 are not required.
        For Each page In {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 17}
            Assert.Contains("id=""p" & page & """", help)
        Next
        Wizard.Run(Sub(w)
                       w.Click(w.Form.btnHelp)
                       w.Form.ToolStripMenuItem11.PerformClick()
                       ' Opening help from both the button and the menu must show no message at
                       ' all.
                       Assert.Empty(w.Messages)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ExitAsksForConfirmationAndCancelKeepsTheWindowOpen()
        Wizard.Run(Sub(w)
                       ' Cancel to the confirmation must leave the form visible; OK on the second
                       ' try lets it close.
                       w.Answer = DialogResult.Cancel
                       w.Form.ToolStripMenuItem8.PerformClick()
                       Assert.Equal({R.FinePrg}, w.Messages)
                       Assert.True(w.Form.Visible)
                       w.Answer = DialogResult.OK
                       w.Form.ToolStripMenuItem8.PerformClick()
                       Assert.False(w.Form.Visible)
                   End Sub)
    End Sub

    <Fact>
    Public Sub EasySetupInitLeavesTheFileMenuWhoseExitCloses()
        Wizard.Run(Sub(w)
                       w.Form.EasySetupInit()
                       ' After EasySetupInit the menu strip holds the File menu and nothing else.
                       Assert.Equal({w.Form.FileToolStripMenuItem1}, w.Form.MenuStrip1.Items.Cast(Of ToolStripItem)())
                       w.Form.ExitToolStripMenuItem.PerformClick()
                       Assert.Equal({R.FinePrg}, w.Messages)
                       Assert.False(w.Form.Visible)
                   End Sub)
    End Sub

End Class
