Imports System.IO

''' <summary>The jobs of the window that need no bus device.</summary>
<TestFixture, Order(2)>
Public Class WindowTests
    <Test>
    Public Sub Settings_Annulla_drops_a_change_made_through_a_bound_control()
        Main.ImpostazioniToolStripMenuItem.PerformClick()
        Dim imp As ImpForm = Program.MyProject.Forms.ImpForm
        ' The setting is flipped through the check box. The next assertion expects it to have been
        ' False before the flip.
        imp.chkAutoSearch.Checked = Not imp.chkAutoSearch.Checked
        Assert.IsTrue(Program.Settings.AutoSearch, "the bound control writes the setting at once")
        ' Annulla should restore the value the setting held when the window opened.
        imp.btnAnnulla.PerformClick()
        Assert.IsFalse(Program.Settings.AutoSearch)
        Assert.IsTrue(Main.Visible)
    End Sub

    <Test>
    Public Sub Settings_No_to_the_master_address_question_shows_the_saved_values_again()
        Main.ImpostazioniToolStripMenuItem.PerformClick()
        Dim imp As ImpForm = Program.MyProject.Forms.ImpForm
        imp.nupMaster.Value = 7
        imp.nupPortImp.Value = 5200
        ' The answer timer must start before the click, because btnOk shows a modal box and
        ' PerformClick returns only once that box is answered.
        Dim answer As New MessageBoxAnswer(DialogResult.No)
        imp.btnOk.PerformClick()
        StringAssert.StartsWith("Cambiando l'indirizzo Master", answer.Answered())
        Assert.IsTrue(imp.Visible)
        ' After No, the window shows the saved values again (Master 1, port 5100), not 7 and 5200.
        Assert.AreEqual(1, imp.nupMaster.Value)
        Assert.AreEqual(5100, imp.nupPortImp.Value)
        imp.btnAnnulla.PerformClick()
    End Sub

    <Test>
    Public Sub Settings_saved_at_the_exit_keep_the_values_left_at_their_default()
        ' Save and Reload round-trip the settings through their store, so defaults never changed
        ' must come back unchanged.
        Program.Settings.Save()
        Program.Settings.Reload()
        Assert.AreEqual("COM1", Program.Settings.COM_port_imp)
        Assert.IsTrue(Program.Settings.AutoOpenCom)
    End Sub

    <Test>
    Public Sub Statistics_show_the_counters_and_follow_their_change()
        ' The counters are shared fields, set here directly without any bus traffic.
        MainForm.operation_count = 5
        MainForm.error_packet_count = 2
        Main.StatisticheToolStripMenuItem.PerformClick()
        Dim stat As StatForm = Program.MyProject.Forms.StatForm
        Assert.AreEqual(" 5", stat.lblOpTotVal.Text)
        Assert.AreEqual(" 2", stat.lblOpErrValue.Text)
        MainForm.operation_count = 6
        ' WaitFor pumps messages so the form can pick up the new counter within 2500 ms.
        WaitFor(Function() stat.lblOpTotVal.Text = " 6", "the counter's update", 2500)
        stat.btnClose.PerformClick()
    End Sub

    <Test>
    Public Sub Cancella_log_removes_the_log_file()
        ' Writing one line makes sure the log file exists before the menu item removes it.
        write_eventlog("prova")
        Assert.IsTrue(File.Exists(MainForm.log_file))
        Main.CancellaLogToolStripMenuItem.PerformClick()
        Assert.IsFalse(File.Exists(MainForm.log_file))
    End Sub

    <Test>
    Public Sub Riduci_ad_icona_hides_the_window_behind_the_tray_icon()
        ' With the log removed, the last check can tell whether showing the window again reruns
        ' the start and logs it.
        File.Delete(MainForm.log_file)
        Main.MinimizzaToolStripMenuItem.PerformClick()
        Assert.IsFalse(Main.Visible)
        Assert.IsTrue(Main.NotifyIcon1.Visible)
        Mainform_show(True)
        Assert.IsTrue(Main.Visible)
        Assert.IsFalse(File.Exists(MainForm.log_file) AndAlso File.ReadAllText(MainForm.log_file).Contains("Avviamento"), "the start runs once")
    End Sub

    <Test>
    Public Sub About_box_shows_the_title_and_version()
        Main.InformazioniToolStripMenuItem.PerformClick()
        Dim about As AboutBox1 = Program.MyProject.Forms.AboutBox1
        Assert.IsTrue(about.Visible)
        Assert.AreEqual(Program.MyProject.Application.Info.Title, about.lblTitle.Text)
        StringAssert.Contains(Program.MyProject.Application.Info.Version.ToString(), about.lblVersion.Text)
        about.btnOK.PerformClick()
        ' OK must hide the box, not just leave it open behind the main window.
        Assert.IsFalse(about.Visible)
    End Sub
End Class
