Imports System.IO

''' <summary>
''' Order 1 runs this fixture before WindowTests, which deletes the log and changes settings, so the
''' start state is still untouched.
''' </summary>
<TestFixture, Order(1)>
Public Class StartTests
    <Test>
    Public Sub Start_logs_the_start_line_and_reads_the_saved_device_list()
        StringAssert.Contains("Avviamento programma", File.ReadAllText(MainForm.log_file))
        CollectionAssert.AreEqual(ProgramStart.SavedDevices, Main.lstDevice.Items.Cast(Of String).ToArray())
        ' Two lines were saved before the start, so the count of found devices reads 2.
        Assert.AreEqual("2", Main.lblDisFoundValue.Text)
        SearchForm.save_new_device_list()
        CollectionAssert.AreEqual(ProgramStart.SavedDevices, File.ReadAllLines(MainForm.listDevice_file), "the list read at the start can be saved again")
    End Sub
End Class
