''' <summary>
''' Tests the Ping button end to end. Each test writes five addresses into the application's
''' settings, puts a region name into the form's combo box, clicks Ping, and checks the lines left
''' in the list. The tests cover three cases: each region uses its own setting, an empty region name
''' shows only the prefix, and a failed or unanswered ping shows only the prefix.
''' </summary>
Public Class PingTests
    ''' <summary>
    ''' Index i pairs a settings key with the region name shown at the same index in Regions, for
    ''' example UnitedKingdom with "United Kingdom".
    ''' </summary>
    Private Shared ReadOnly Settings As String() = {"Oceanic", "America", "UnitedKingdom", "Netherlands", "Asia"}
    Private Shared ReadOnly Regions As String() = {"Oceanic", "America", "United Kingdom", "Netherlands", "Asia"}

    ' Points the five regions at the given addresses, types the region into the shown form, clicks Ping,
    ' closes each box that opens ("Starting Test For ...", then any failure) and returns what the list then holds.
    Private Shared Function PingFromTheForm(region As String, addresses As String()) As String()
        For i = 0 To 4
            Global.PingMe.My.MySettings.Default(Settings(i)) = addresses(i)
        Next
        ' Every 100 ms the timer closes the first open form other than the main one, so the boxes
        ' raised during the click are dismissed and the click returns.
        Using form As New Form1, closer As New Timer With {.Interval = 100}
            AddHandler closer.Tick, Sub()
                                        Dim box = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f IsNot form)
                                        If box IsNot Nothing Then box.Close()
                                    End Sub
            form.Show()
            form.ComboBox1.Text = region
            closer.Start()
            form.Button1.PerformClick()
            ' The items are copied to an array before Using disposes the form and the timer.
            Return form.ListBox1.Items.Cast(Of String).ToArray()
        End Using
    End Function

    <Fact>
    Public Sub EachRegionPingsItsOwnAddressAndShowsOnlyTheElapsedTime()
        For i = 0 To 4
            Dim addresses = Enumerable.Repeat("nohost.invalid", 5).ToArray()
            ' Only index i is reachable, so a timed line proves region i read setting i; for i =
            ' 2, "United Kingdom" gets 127.0.0.3.
            addresses(i) = "127.0.0." & (i + 1)
            Dim line = Assert.Single(PingFromTheForm(Regions(i), addresses))
            ' The time looks like 00:00:00.0012345, with seven fractional digits.
            Assert.Matches("^Response From Server In \d\d:\d\d:\d\d\.\d{7}$", line)
        Next
    End Sub

    <Fact>
    Public Sub NoServerChosenLeavesOnlyThePrefix()
        Assert.Equal({"Response From Server In "}, PingFromTheForm("", {"127.0.0.1", "127.0.0.2", "127.0.0.3", "127.0.0.4", "127.0.0.5"}))
    End Sub

    <Fact>
    Public Sub APingThatFailsIsCaughtInEachRegionAndLeavesOnlyThePrefix()
        For Each region In Regions
            Assert.Equal({"Response From Server In "}, PingFromTheForm(region, Enumerable.Repeat("nohost.invalid", 5).ToArray()))
        Next
    End Sub

    <Fact>
    Public Sub AServerThatDoesNotAnswerShowsNoTimeInEachRegion()
        For Each region In Regions
            Assert.Equal({"Response From Server In "}, PingFromTheForm(region, Enumerable.Repeat("198.51.100.1", 5).ToArray()))
        Next
    End Sub
End Class
