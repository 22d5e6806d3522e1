''' <summary>
''' Drives the water tracking through simulated minutes and checkbox clicks. Glasses fall due on the
''' drink interval, first at minute five and then every 120 minutes in a normal room, and each one
''' fills the next of twelve slots, whose picture, checkbox and time label appear together. Once
''' twelve are counted, the next glass starts over in slot one and clears the other slots. Marking a
''' slot as drunk counts 200 cc, locks its box and records the time in a tooltip.
''' </summary>
Public Class WaterTests

    <Fact>
    Public Sub DrinkInterval_GlassFallsDue_AndTheWaterPopupSlides()
        Using bodyGuard As New MainForm(MainForm.Settings())
            bodyGuard.Startup()
            bodyGuard.Form.Show()
            ' Four minutes give no glass yet, and the fifth minute makes the first one due.
            bodyGuard.Minutes(4, False)
            Assert.Equal("0", bodyGuard("lblRecommendedGlassNumber").Text)

            ' The time is read before and after the tick, so the check still passes if the clock
            ' rolls over to the next minute in between.
            Dim before As String = Now.ToString("H:mm")
            bodyGuard.Minute(False)

            Assert.True(bodyGuard("PictureBoxGlass1").Visible)
            Assert.True(bodyGuard("chkGlass1").Visible)
            Assert.Contains(bodyGuard("lblTimeGlass1").Text, New String() {before, Now.ToString("H:mm")})
            Assert.Equal("1 glass 200", bodyGuard("lblRecommendedGlassNumber").Text & " " & bodyGuard("lblGlassesText").Text & " " & bodyGuard("lblCC").Text)
            Assert.True(bodyGuard("TimerWaterPopupUp").Enabled)
            ' A due glass also slides up the water popup with its sound.
            bodyGuard.AssertPopupSlides("objWaterPopup", "TimerWaterPopup", "DrinkingTime.wav")

            ' The second glass falls due exactly 120 minutes after the first: not after 119
            ' minutes, only on the 120th. Each glass counts 200 cc, and the text changes to
            ' "glasses".
            bodyGuard.Minutes(119, False)
            Assert.False(bodyGuard("PictureBoxGlass2").Visible)
            bodyGuard.Minute(False)
            Assert.True(bodyGuard("PictureBoxGlass2").Visible)
            Assert.Equal("2 glasses 400", bodyGuard("lblRecommendedGlassNumber").Text & " " & bodyGuard("lblGlassesText").Text & " " & bodyGuard("lblCC").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ThirteenthGlass_StartsAgainAtSlotOne_WithTheSlotsCleared()
        Using bodyGuard As New MainForm(MainForm.Settings())
            bodyGuard.Startup()
            bodyGuard.Form.Show()
            bodyGuard.Minutes(125, False)
            Assert.True(bodyGuard("PictureBoxGlass2").Visible)
            ' Forcing the count to 12 makes the next due glass the thirteenth.
            bodyGuard("iGlassesNumber") = 12

            ' After one more interval, the thirteenth glass lands in slot one with a count of 1,
            ' and slot two is hidden with its time label emptied.
            bodyGuard.Minutes(120, False)

            Assert.False(bodyGuard("PictureBoxGlass2").Visible)
            Assert.False(bodyGuard("chkGlass2").Visible)
            Assert.Equal("", bodyGuard("lblTimeGlass2").Text)
            Assert.True(bodyGuard("PictureBoxGlass1").Visible)
            Assert.Equal("1", bodyGuard("lblRecommendedGlassNumber").Text)
        End Using
    End Sub

    <Fact>
    Public Sub WaterReminderOff_NoPopup_AndShowAtWaterShowsTheMainWindow()
        Dim lines As String() = MainForm.Settings()
        ' Index 5 turns on showing the window at water time, and index 7 turns off the water
        ' popup.
        lines(5) = "True"
        lines(7) = "False"
        Using bodyGuard As New MainForm(lines)
            bodyGuard.Startup()

            bodyGuard.Minutes(5, False)

            Assert.False(bodyGuard("TimerWaterPopupUp").Enabled)
            Assert.True(bodyGuard.Form.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub WaterPopupClose_HidesIt()
        Using bodyGuard As New MainForm(MainForm.Settings())
            bodyGuard.Startup()
            bodyGuard.Minutes(5, False)

            bodyGuard.AssertCloseHidesPopup("objWaterPopup", "btnCloseWater", "TimerWaterPopup")
        End Using
    End Sub

    <Fact>
    Public Sub MarkingAGlassDrunk_CountsIt_LocksTheBox_AndTellsTheTime()
        Using bodyGuard As New MainForm(MainForm.Settings())
            bodyGuard.Startup()

            ' Every glass checked adds 200 cc to the running total, disables its own box, and
            ' stamps its picture's tooltip with the time. The title is singular only for the first
            ' glass.
            For glass As Integer = 1 To 12
                Dim before As String = Now.ToString("H:mm")
                bodyGuard("chkGlass" & glass).Checked = True

                Assert.Equal(glass.ToString, bodyGuard("lblActualWaterGlasses").Text)
                Assert.Equal((glass * 200).ToString, bodyGuard("lblActualWaterCc").Text)
                Assert.False(bodyGuard("chkGlass" & glass).Enabled)
                Assert.Contains(bodyGuard("ToolTip1").GetToolTip(bodyGuard("PictureBoxGlass" & glass)), New String() {"Marked as consumed at: " & before, "Marked as consumed at: " & Now.ToString("H:mm")})
                Assert.Equal(If(glass = 1, "Glass", "Glasses"), bodyGuard("lblActualGlassesTitle").Text)
            Next
        End Using
    End Sub

End Class
