''' <summary>Compiling with the real cl65 and the outside programs' stand-ins.</summary>
Public Class BuildTests

    ''' <summary>The work folder and the Settings that the README gives for the stand-ins.</summary>
    Private Shared Sub UseStandIns()
        ' Every path below is joined to the stubs folder with "/", and the values are the ones the
        ' log checks quote. Both targets share one emulator, and Test.po and site.xml are the
        ' names the ciderpress and filezilla lines must contain.
        PrepareWork()
        Dim stubs = IO.Path.Combine(Root(), "stubs")
        Settings.CC65 = "cl65"
        Settings.c64switch = "-t c64 -I " & stubs & "/tui"
        Settings.c64ext = "prg"
        Settings.Appleswitch = "-t apple2enh -I " & stubs & "/tui"
        Settings.Appleext = "bin"
        Settings.c64emulator = stubs & "/emulator"
        Settings.appleemulator = stubs & "/emulator"
        Settings.CiderPress = stubs & "/ciderpress"
        Settings.CiderPressFile = "Test.po"
        Settings.FileZilla = stubs & "/filezilla"
        Settings.FileZillaFile = "site.xml"
    End Sub

    <Fact>
    Public Sub CompileLeavesTheProgramAndRunInEmulatorHandsItOver()
        ' Code is generated with ToolStripButton4 and saved as .\Test.c before compiling. The
        ' checks then read .\Test.prg from the working folder, whose extension matches c64ext.
        Using w = Start(setup:=AddressOf UseStandIns)
            AddObject(w, "label", "0123456789", 2, 3)
            w.ToolStripButton4.PerformClick()
            Using New Dialogs(IO.Path.GetFullPath(".\Test.c"))
                w.ToolStripButton1.PerformClick()
            End Using
            w.CompileToolStripMenuItem.PerformClick()
            Dim prg = IO.File.ReadAllBytes(".\Test.prg")
            ' The first two bytes, 1 and 8, are the little-endian $0801 that the emulator reports
            ' as the load address, and the caption must appear in the binary as plain ASCII.
            Assert.Equal(New Byte() {1, 8}, prg.Take(2))
            Assert.Contains("0123456789", Text.Encoding.ASCII.GetString(prg))

            w.RunInEmulatorToolStripMenuItem.PerformClick()
            Dim log = StubsLog("load address")
            ' The byte count in the log must equal the file's length, so the emulator got the
            ' compiled program unchanged.
            Assert.Contains("emulator: .\Test.prg is " & prg.Length & " bytes", log)
            Assert.Contains("emulator: load address $0801", log)
        End Using
    End Sub

    <Fact>
    Public Sub CodeSaveCompileRunOnTheAppleRunsCiderPressBeforeTheEmulator()
        Using w = Start(setup:=AddressOf UseStandIns)
            w.Applets_RadioButton.Checked = True
            AddObject(w, "label", "Hello", 2, 3)
            ' One click builds Test.bin and starts both programs. The range check needs the
            ' ciderpress line at index 0 or later and before the first emulator line.
            w.ToolStripButton8.PerformClick()
            Assert.True(IO.File.Exists(".\Test.bin"))
            Dim log = StubsLog("emulator: no such file: Test.po")
            Assert.InRange(log.IndexOf("ciderpress: open Test.po"), 0, log.IndexOf("emulator: Test.po") - 1)

            ' In WeeGUI mode the code goes to the clipboard, with no compile, before the emulator.
            IO.File.Delete("stubs.log")
            ' With the log deleted first, these two emulator lines are the whole log for the
            ' WeeGUI run.
            w.WeeGUI_CheckBox.Checked = True
            w.ToolStripButton8.PerformClick()
            Assert.EndsWith("run" & vbCrLf, Clipboard.GetText())
            Assert.Equal("emulator: Test.po" & vbLf & "emulator: no such file: Test.po" & vbLf, StubsLog("no such file"))
        End Using
    End Sub

    <Fact>
    Public Sub HelpLinksAndToolbarButtonsReachTheirPrograms()
        Using w = Start(setup:=AddressOf UseStandIns)
            w.CC65FunctionRefToolStripMenuItem.PerformClick()
            Assert.Contains("browser: http://cc65.github.io/doc/funcref.html", StubsLog("browser"))
            w.ToolStripButton6.PerformClick()
            Assert.Contains("ciderpress: open Test.po", StubsLog("ciderpress"))
            w.ToolStripButton7.PerformClick()
            Assert.Contains("filezilla: open site.xml", StubsLog("filezilla"))
        End Using
    End Sub

End Class
