<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the real Form1 as a user does: the form is shown, fields are typed into, Enter is
''' raised through the text box's own OnKeyDown and buttons are clicked with PerformClick.
''' </summary>
Public Class FormTests

    ''' <summary>
    ''' Form1 shows English when a file exists at this path, which is the executable path with
    ''' "eng.ini" appended and no separator. Every test shares this file and Application.OpenForms,
    ''' so the assembly attribute runs the tests one at a time.
    ''' </summary>
    Private Shared ReadOnly Marker As String = Application.ExecutablePath + "eng.ini"

    Public Sub New()
        ' Runs for each test, so decimal points parse and format as "." and match expected strings
        ' such as "16.8".
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
    End Sub

    ''' <summary>
    ''' Show raises Load and creates the control handles, so the defaults are calculated and
    ''' DrawToBitmap has something to render; callers dispose the form through Using.
    ''' </summary>
    Private Shared Function Open() As Form1
        Dim form As New Form1()
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' The text is set before the key is raised, so whatever the Enter handling recalculates reads
    ''' the new value.
    ''' </summary>
    Private Shared Sub Enter(box As TextBox, text As String)
        box.Text = text
        ' OnKeyDown is protected on Control, so reflection is used to raise KeyDown with Enter, as
        ' typing would.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {New KeyEventArgs(Keys.Enter)})
    End Sub

    <Fact>
    Public Sub StartCalculatesTheDefaultBoxAndOpensInEnglishWithTheMarker()
        Using form = Open()
            Assert.Equal({"16.8", "12.6", "8.4", "25", "114", "71.8", "76"},
                         {form.lbldjup1.Text, form.lbldjup2.Text, form.lbldjup3.Text, form.lblbredd.Text, form.lblhöjd.Text, form.lbllådvolym.Text, form.lblelementplacering.Text})
            Assert.Equal("Linjens längd (cm)", form.Label4.Text)
        End Using
        ' Close releases the handle at once, so the Finally can delete the file.
        IO.File.Create(Marker).Close()
        Try
            Using form = Open()
                Assert.Equal("Transmission line / Quarter wave pipe", form.Text)
                Assert.Equal("Length of line (cm)", form.Label4.Text)
                Assert.Equal("Panel dimensions...", form.btnlådsidorTL.Text)
            End Using
        Finally
            ' Removing the marker lets later tests open in Swedish.
            IO.File.Delete(Marker)
        End Try
    End Sub

    <Fact>
    Public Sub DrawingsFollowTheDepths()
        Using form = Open()
            Dim drawn As New Drawing.Bitmap(form.Panel1.Width, form.Panel1.Height)
            form.Panel1.DrawToBitmap(drawn, New Drawing.Rectangle(0, 0, drawn.Width, drawn.Height))
            ' With the default depths, pixel (55, 10) lies on a black line; after the taper value
            ' changes and the panel is drawn again, it no longer does.
            Assert.Equal(Drawing.Color.Black.ToArgb(), drawn.GetPixel(55, 10).ToArgb())
            Enter(form.txtarea2, "1")
            form.Panel1.DrawToBitmap(drawn, New Drawing.Rectangle(0, 0, drawn.Width, drawn.Height))
            Assert.NotEqual(Drawing.Color.Black.ToArgb(), drawn.GetPixel(55, 10).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub LengthGivesFsAndBox()
        Using form = Open()
            Enter(form.txtlängd, "200")
            ' The height is half the length: 200 gives 100, and 220.6 in the next test gives
            ' 110.3.
            Assert.Equal({"34.2", "100", "63", "66.7"}, {form.txtfs.Text, form.lblhöjd.Text, form.lbllådvolym.Text, form.lblelementplacering.Text})

            ' A zero length leaves the volume unknown when the box is recalculated.
            form.txtlängd.Text = "0"
            Enter(form.txtbredd, "25")
            Assert.Equal("?", form.lbllådvolym.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FsGivesLengthAndBox()
        Using form = Open()
            Enter(form.txtfs, "31")
            ' Length and Fs move inversely: 200 × 34.2 = 6840 and 220.6 × 31 ≈ 6839.
            Assert.Equal({"220.6", "31", "110.3", "69.5"}, {form.txtlängd.Text, form.txtfs.Text, form.lblhöjd.Text, form.lbllådvolym.Text})
        End Using
    End Sub

    <Fact>
    Public Sub SdTimesCountGivesTotalSdAndBox()
        Using form = Open()
            ' Setting Value, with no Enter, recalculates: total SD = SD × count, so 420 = 210 × 2,
            ' and the depths and volume double.
            form.txtantalsd.Value = 2
            Assert.Equal({"420", "33.6", "16.8", "143.6"}, {form.lbltotalsd.Text, form.lbldjup1.Text, form.lbldjup3.Text, form.lbllådvolym.Text})
            ' A text change recalculates without Enter: 2 × 130 = 260, and the last depth scales
            ' to 8.4 × 260 / 210 = 10.4.
            form.txtsd.Text = "130"
            Assert.Equal({"260", "10.4", "88.9"}, {form.lbltotalsd.Text, form.lbldjup3.Text, form.lbllådvolym.Text})
        End Using
    End Sub

    <Fact>
    Public Sub TaperRatioSetsTheRatioAndRejectsALargerFirstValue()
        Using form = Open()
            Enter(form.txtarea2, "3")
            ' The first depth is the last depth times the ratio: 8.4 × 3 = 25.2, as the default
            ' 16.8 = 8.4 × 2.
            Assert.Equal({"(1:3)", "25.2", "95.8"}, {form.lblstigning.Text, form.lbldjup1.Text, form.lbllådvolym.Text})

            form.txtarea2.Text = "1.5"
            Enter(form.txtarea1, "2")
            ' A first value larger than the second is refused, and the message names both values.
            Assert.Equal("Fel: Avsmalningsförhållandet är omöjligt (2/1.5). Använd andra värden.", form.lblerr.Text)

            ' The first value is held at 2 at most, the second at 1 at least.
            form.txtarea1.Text = "3"
            form.txtarea2.Text = "0.5"
            Assert.Equal({"2", "1"}, {form.txtarea1.Text, form.txtarea2.Text})
            ' Clearing the second value also falls back to its lower bound of 1.
            form.txtarea2.Text = ""
            Assert.Equal("1", form.txtarea2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LineWidthSetsBoxWidthAndWarnsWhenNarrow()
        Using form = Open()
            Enter(form.txtbredd, "30")
            ' The last depth scales inversely with width: 8.4 × 25 / 30 = 7, and the error line is
            ' cleared.
            Assert.Equal({"30", "7", ""}, {form.lblbredd.Text, form.lbldjup3.Text, form.lblerr.Text})
            Enter(form.txtbredd, "15")
            ' A width below 20.4 cm keeps the results but warns.
            Assert.Equal("Varning: Lådans bredd är mindre än 20.4 cm. Får elementet plats?", form.lblerr.Text)

            ' An empty width leaves the box unknown rather than dividing the depth by zero.
            Enter(form.txtbredd, "")
            ' The 14 is 8.4 × 25 / 15, left over from the previous width of 15.
            Assert.Equal({"?", "14"}, {form.lbllådvolym.Text, form.lbldjup3.Text})
        End Using
    End Sub

    <Fact>
    Public Sub EquilateralComputesTheTaperEndFromTheWidth()
        Using form = Open()
            Enter(form.txtbredd, "30")
            ' Checking this computes the second taper value from the width and locks the field;
            ' unchecking unlocks it.
            form.chkliksidig.Checked = True
            Assert.Equal({"3.3", "(1:3.3)", "102.9", ""}, {form.txtarea2.Text, form.lblstigning.Text, form.lbllådvolym.Text, form.lblerr.Text})
            Assert.False(form.txtarea2.Enabled)
            form.chkliksidig.Checked = False
            Assert.True(form.txtarea2.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub PanelDimensionsListTheCutsForTheMaterialThickness()
        Using form = Open()
            form.btnlådsidorTL.PerformClick()
            Assert.True(form.boxlådsidor.Visible)
            ' The panel length is the box height plus two thicknesses: 1140 + 2 × 19 = 1178 mm,
            ' and with 12 mm, 1140 + 24 = 1164.
            Assert.Contains("2 st fram/baksida:" & vbTab & vbTab & "250 x 1178 mm", form.txtlådsidor.Text)
            Assert.Contains("2 st sidor:" & vbTab & vbTab & vbTab & "309.0 x 1178 mm", form.txtlådsidor.Text)
            Assert.Contains("Dämpning mellan 0 - 0.86 kg.", form.txtlådsidor.Text)

            Enter(form.txtmaterialtjocklek, "12")
            Assert.Contains("250 x 1164 mm", form.txtlådsidor.Text)
            ' An empty thickness falls back to 19 mm and the list is rewritten.
            Enter(form.txtmaterialtjocklek, "")
            Assert.Equal("19", form.txtmaterialtjocklek.Text)
            Assert.StartsWith("Materialtjocklek: 19 mm", form.txtlådsidor.Text)

            ' The fallback holds when the list is opened again with the field left empty, and a
            ' box left unknown by a zero length gives an unknown list.
            form.txtmaterialtjocklek.Text = ""
            form.btnlådsidorTL.PerformClick()
            Assert.StartsWith("Materialtjocklek: 19 mm", form.txtlådsidor.Text)
            form.txtlängd.Text = "0"
            Enter(form.txtbredd, "25")
            form.btnlådsidorTL.PerformClick()
            Assert.Equal("?", form.txtlådsidor.Text)

            ' Closing hides the group box; the form stays open.
            form.cmdstänglådsidor.PerformClick()
            Assert.False(form.boxlådsidor.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub HelpShowsTheTextAndCloses()
        Using form = Open()
            form.cmdhelp.PerformClick()
            Assert.True(form.grouphelp.Visible)
            ' The help text is shown in Swedish by default and starts with the SD entry.
            Assert.StartsWith("SD:" & vbCrLf & "Elementets konarea.", form.txthelp.Text)
            form.cmdhelpclose.PerformClick()
            Assert.False(form.grouphelp.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub LanguageSwitchesLabelsAndMessagesAndKeepsTheMarker()
        Using form = Open()
            Try
                ' Choosing English writes the marker and switches labels and messages without a
                ' restart.
                form.EngelskaToolStripMenuItem.PerformClick()
                Assert.Equal("Box parameters", form.GroupBox2.Text)
                Assert.True(IO.File.Exists(Marker))
                Enter(form.txtbredd, "15")
                Assert.Equal("Warning: Box width is less than 20.4 cm. Does the speaker fit?", form.lblerr.Text)

                ' Swedish asks for a restart in a modal message box, closed here by a timer.
                Dim closer As New Timer With {.Interval = 200}
                AddHandler closer.Tick, Sub()
                                            ' The timer closes the first open form other than the
                                            ' main one and then stops, which ends the modal wait
                                            ' inside PerformClick.
                                            For Each other As Form In Application.OpenForms
                                                If other IsNot form Then other.Close() : closer.Stop() : Exit For
                                            Next
                                        End Sub
                closer.Start()
                form.SvenskaToolStripMenuItem.PerformClick()
                ' Choosing Swedish deletes the marker.
                Assert.False(IO.File.Exists(Marker))
                Enter(form.txtbredd, "15")
                Assert.Equal("Varning: Lådans bredd är mindre än 20.4 cm. Får elementet plats?", form.lblerr.Text)
            Finally
                ' Runs even if an assertion fails before the switch back to Swedish.
                IO.File.Delete(Marker)
            End Try
        End Using
    End Sub
End Class
