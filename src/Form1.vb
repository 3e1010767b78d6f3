' Sizes a folded transmission-line or quarter-wave speaker box from cone area, speaker count,
' tuning frequency or line length, taper ratio and line width, and turns the results into interior
' dimensions, a sketch and a cut list. Editing a field mostly just posts a language-specific
' "press Enter" prompt in lblerr; Enter, the equilateral checkbox or a change in total cone area
' then runs cmdberäkna_Click, which reads every input back from the controls' Text and writes all
' results into labels. Those labels are the shared state: the panel painters and the cut-list
' builder parse them again, so they rely on cmdberäkna having run first. Hidden buttons serve as
' internal entry points, chkeng holds the current language, and a marker file named as the
' executable path with eng.ini appended carries the English choice across restarts.
Imports System.IO

Public Class Form1
    Private Sub cmdberäknalängd_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Caps the start-side taper value at 2: Val reads the leading number, so "3" or "2.5x" become
    ''' "2". Writing the text raises this handler again, where Val("2") passes the test and the
    ''' recursion stops. Nothing is recalculated here; the field is only marked as pending until
    ''' Enter.
    ''' </summary>
    Private Sub txtarea1_TextChanged(sender As Object, e As EventArgs) Handles txtarea1.TextChanged
        If Val(txtarea1.Text) > 2 Then
            txtarea1.Text = "2"
        End If
        If chkeng.Checked = True Then
            lblerr.Text = "Press Enter to calculate"
        Else
            lblerr.Text = "Tryck Enter för att beräkna"
        End If

    End Sub

    ''' <summary>
    ''' Floors the opening-side taper value at 1. Val of empty or non-numeric text is 0, so clearing
    ''' the box puts "1" back at once. The prompt is skipped while the box is disabled, which is
    ''' when equilateral mode writes a computed value into it.
    ''' </summary>
    Private Sub txtarea2_TextChanged(sender As Object, e As EventArgs) Handles txtarea2.TextChanged
        If Val(txtarea2.Text) < 1 Then
            txtarea2.Text = "1"
        End If
        If chkeng.Checked = True Then
            If txtarea2.Enabled = True Then
                lblerr.Text = "Press Enter to calculate"
            End If
        Else
            If txtarea2.Enabled = True Then
                lblerr.Text = "Tryck Enter för att beräkna"
            End If
        End If
    End Sub

    Private Sub cmdberäknafs_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub cmdberäknalängd_Click_1(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Only flags Fs as edited; the conversion to a line length waits for Enter in txtfs_KeyDown.
    ''' </summary>
    Private Sub txtfs_TextChanged(sender As Object, e As EventArgs) Handles txtfs.TextChanged
        If chkeng.Checked = True Then
            lblerr.Text = "Press Enter to calculate"
        Else
            lblerr.Text = "Tryck Enter för att beräkna"
        End If

    End Sub

    Private Sub txtfs_LostFocus(sender As Object, e As EventArgs) Handles txtfs.LostFocus


    End Sub

    ''' <summary>
    ''' Only flags the length as edited; Fs is derived from it when Enter reaches txtlängd_KeyDown.
    ''' </summary>
    Private Sub txtlängd_TextChanged(sender As Object, e As EventArgs) Handles txtlängd.TextChanged
        If chkeng.Checked = True Then
            lblerr.Text = "Press Enter to calculate"
        Else
            lblerr.Text = "Tryck Enter för att beräkna"
        End If
    End Sub

    Private Sub txtlängd_LostFocus(sender As Object, e As EventArgs) Handles txtlängd.LostFocus

    End Sub

    ''' <summary>
    ''' Prepares the layout, restores the saved language, then runs one calculation so results show
    ''' at start.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' These four controls are pushed past the left edge instead of hidden: they stay Visible,
        ' so PerformClick still raises their Click events and chkeng still holds the language
        ' flag.
        cmdberäkna.Left = -cmdberäkna.Width - 100
        cmdöversätt.Left = -cmdöversätt.Width - 100
        chkeng.Left = -chkeng.Width - 100
        cmdberäknalådsidor.Left = -cmdberäknalådsidor.Width - 100
        boxlådsidor.Visible = False
        grouphelp.Visible = False
        ' Sizes the form to end just past Panel2, leaving a right margin equal to Panel1's left
        ' offset plus 20 pixels.
        Me.Width = Panel2.Left + Panel2.Width + Panel1.Left + 20
        lblerr.Text = ""

        ' From here a failing statement is skipped and execution resumes at the next one, so a
        ' file or calculation error does not stop the load.
        On Error Resume Next

        Dim strcurrentfile As String ' Filnamn med sökväg
        strcurrentfile = Application.ExecutablePath + "eng.ini"

        ' The marker file is created by EngelskaToolStripMenuItem_Click; clicking that item here
        ' relabels the form and checks chkeng before the first calculation, so its messages come
        ' out in English.
        If System.IO.File.Exists(strcurrentfile) = True Then
            EngelskaToolStripMenuItem.PerformClick()
        End If

        cmdberäkna.PerformClick()

    End Sub

    Private Sub txtlådvolym_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub txtlängd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtlängd.KeyPress

    End Sub

    ''' <summary>
    ''' Enter in the length field derives Fs from the length, hands off to the full calculation,
    ''' then moves focus to the start taper field.
    ''' </summary>
    Private Sub txtlängd_KeyDown(sender As Object, e As KeyEventArgs) Handles txtlängd.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' With errors resumed, a non-numeric length fails to convert, leaves dbllängd at 0,
            ' and the check below exits.
            On Error Resume Next
            Dim dbllängd As Double
            Dim dblarea1 As Double
            Dim dblarea2 As Double
            Dim dbltotalsd As Double

            ' Convert.ToDecimal parses with the current culture, so the decimal separator follows
            ' the system settings.
            dbllängd = Convert.ToDecimal(txtlängd.Text) 'längden på linjen

            ' A zero length would make 4 × length zero in the Fs formula below; otherwise, for
            ' example, length 100 gives Fs = 34200 / 400 × 0.8 = 68.4.
            If dbllängd = 0 Then
                Exit Sub
            End If

            'lådans volym och fs beräknas
            txtfs.Text = System.Math.Round(34200 / (4 * dbllängd) * 0.8, 1) ' Fs beräkning

            dblarea1 = Convert.ToDecimal(txtarea1.Text)
            dblarea2 = Convert.ToDecimal(txtarea2.Text)
            dbltotalsd = Convert.ToDecimal(lbltotalsd.Text)
            dbllängd = Convert.ToDecimal(txtlängd.Text)

            If dblarea1 = 0 Or dblarea2 = 0 Or dbltotalsd = 0 Then
                Exit Sub
            End If

            ' Volume in litres is the mean of the two end areas, each a taper value times total
            ' SD, times the length, over 1000: tapers 1 and 2 with SD 200 and length 100 give (200
            ' + 400) / 2 × 100 / 1000 = 30.
            lbllådvolym.Text = Math.Round(((dblarea1 * dbltotalsd + dblarea2 * dbltotalsd) / 2) * dbllängd / 1000, 1)

            ' cmdberäkna recomputes Fs, volume and every dimension with the same formulas plus the
            ' width-dependent ones, so the values written above only stand when it exits early.
            cmdberäkna.PerformClick()

            txtarea1.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Inverse of txtlängd_KeyDown: the same expression with Fs in place of length yields the
    ''' length, so Fs 68.4 gives 34200 / 273.6 × 0.8 = 100 cm.
    ''' </summary>
    Private Sub txtfs_KeyDown(sender As Object, e As KeyEventArgs) Handles txtfs.KeyDown
        If e.KeyCode = Keys.Enter Then
            On Error Resume Next
            Dim dblfs As Double
            Dim dbllängd As Double
            Dim dblarea1 As Double
            Dim dblarea2 As Double
            Dim dbltotalsd As Double

            dblfs = Convert.ToDecimal(txtfs.Text)

            ' Zero or unparsable Fs exits before the division.
            If dblfs = 0 Then
                Exit Sub
            End If

            'linjens längd beräknas
            txtlängd.Text = Math.Round(34200 / (4 * dblfs) * 0.8, 1) ' längden

            'lådvolymen beräknas

            dblarea1 = Convert.ToDecimal(txtarea1.Text)
            dblarea2 = Convert.ToDecimal(txtarea2.Text)
            dbltotalsd = Convert.ToDecimal(lbltotalsd.Text)
            dbllängd = Convert.ToDecimal(txtlängd.Text)

            If dblarea1 = 0 Or dblarea2 = 0 Or dbltotalsd = 0 Then
                Exit Sub
            End If

            lbllådvolym.Text = Math.Round(((dblarea1 * dbltotalsd + dblarea2 * dbltotalsd) / 2) * dbllängd / 1000, 1)

            ' cmdberäkna then recomputes Fs from the rounded length, so the shown Fs can shift
            ' slightly from what was typed.
            cmdberäkna.PerformClick()

            ' Focus moves to the length field, whose value was just derived.
            txtlängd.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Total cone area is per-speaker area times speaker count, e.g. 210 × 2 = 420. A product of 0,
    ''' from a zero or empty area or count, falls back to the raw per-speaker text, and an empty
    ''' count exits before any change.
    ''' </summary>
    Private Sub txtsd_TextChanged(sender As Object, e As EventArgs) Handles txtsd.TextChanged
        On Error Resume Next
        If chkeng.Checked = True Then
            lblerr.Text = "Press Enter to calculate"
        Else
            lblerr.Text = "Tryck Enter för att beräkna"
        End If

        If txtantalsd.Text = "" Then Exit Sub

        ' A changed total raises lbltotalsd_TextChanged, which runs the full calculation, so
        ' editing SD recalculates despite the Enter prompt set above.
        lbltotalsd.Text = Val(txtsd.Text) * Val(txtantalsd.Text)

        If lbltotalsd.Text = "0" Then
            lbltotalsd.Text = txtsd.Text
        End If


    End Sub

    ''' <summary>
    ''' Same total as in txtsd_TextChanged; of the count control's TextChanged and ValueChanged
    ''' handlers, only this one acts.
    ''' </summary>
    Private Sub txtantalsd_TextChanged(sender As Object, e As EventArgs) Handles txtantalsd.TextChanged
        On Error Resume Next
        If txtantalsd.Text = "" Then Exit Sub

        lbltotalsd.Text = Val(txtsd.Text) * Val(txtantalsd.Text)

        If lbltotalsd.Text = "0" Then
            lbltotalsd.Text = txtsd.Text
        End If

        ' The explicit recalculation also covers a total whose text did not change, when
        ' lbltotalsd_TextChanged does not fire.
        cmdberäkna.PerformClick()


    End Sub

    Private Sub txtlådvolym_TextChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub lbldjup1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub txtlådvolym_TextChanged_2(sender As Object, e As EventArgs)

    End Sub

    Private Sub lbldjup1_Click_1(sender As Object, e As EventArgs) Handles lbldjup1.Click

    End Sub

    Private Sub lbllådvolym_Click(sender As Object, e As EventArgs) Handles lbllådvolym.Click

    End Sub

    Private Sub lbldjup2_Click(sender As Object, e As EventArgs) Handles lbldjup2.Click

    End Sub

    Private Sub lbllådvolym_TextChanged(sender As Object, e As EventArgs) Handles lbllådvolym.TextChanged

    End Sub

    Private Sub txtantalsd_ValueChanged(sender As Object, e As EventArgs) Handles txtantalsd.ValueChanged

    End Sub

    Private Sub lbltotalsd_Click(sender As Object, e As EventArgs) Handles lbltotalsd.Click

    End Sub

    ''' <summary>
    ''' Every change to total cone area, from either input handler, triggers a full recalculation.
    ''' </summary>
    Private Sub lbltotalsd_TextChanged(sender As Object, e As EventArgs) Handles lbltotalsd.TextChanged
        cmdberäkna.PerformClick()
    End Sub

    Private Sub txtbredd_TextChanged(sender As Object, e As EventArgs) Handles txtbredd.TextChanged
        If chkeng.Checked = True Then
            lblerr.Text = "Press Enter to calculate"
        Else
            lblerr.Text = "Tryck Enter för att beräkna"
        End If
    End Sub

    Private Sub GroupBox2_Enter(sender As Object, e As EventArgs) Handles GroupBox2.Enter


    End Sub

    ''' <summary>
    ''' Equilateral mode makes the calculation derive the opening taper from the width. Disabling
    ''' txtarea2 before recalculating keeps its prompt from appearing when the computed value is
    ''' written; when unchecking, the box is re-enabled only after the recalculation.
    ''' </summary>
    Private Sub chkliksidig_CheckedChanged(sender As Object, e As EventArgs) Handles chkliksidig.CheckedChanged
        If chkliksidig.Checked = True Then
            txtarea2.Enabled = False
            cmdberäkna.PerformClick()
        Else
            cmdberäkna.PerformClick()
            txtarea2.Enabled = True
        End If


    End Sub

    ''' <summary>
    ''' Enter on the width runs the calculation directly, since width feeds only the depth, width
    ''' and warning results.
    ''' </summary>
    Private Sub txtbredd_KeyDown(sender As Object, e As KeyEventArgs) Handles txtbredd.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdberäkna.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Main calculation. It takes Fs from length, then taper, volume, the three depths, width,
    ''' height, speaker position and the warnings. It exits early, leaving older results in place,
    ''' when length or Fs is empty, or when length, a taper value, total SD or the width is 0.
    ''' </summary>
    Private Sub cmdberäkna_Click(sender As Object, e As EventArgs) Handles cmdberäkna.Click

        ' A conversion that fails here skips its assignment, leaving that variable at its previous
        ' value, 0 for a first read, and continues.
        On Error Resume Next
        Dim dblarea1 As Double
        Dim dblarea2 As Double
        Dim dbltotalsd As Double
        Dim dbllängd As Double
        Dim dbllådbredd As Double

        ' Both message labels are cleared first so later warnings describe only this run.
        lblerr.Text = ""
        lblerr2.Text = ""

        If txtlängd.Text = "" Then Exit Sub
        If txtfs.Text = "" Then Exit Sub

        dbllängd = Convert.ToDecimal(txtlängd.Text) 'längden på linjen

        ' The "?" volume also tells cmdberäknalådsidor_Click not to build a cut list.
        If dbllängd = 0 Then
            lbllådvolym.Text = "?"
            Exit Sub
        End If

        'lådans volym och fs beräknas
        txtfs.Text = System.Math.Round(34200 / (4 * dbllängd) * 0.8, 1) ' Fs beräkning

        ' Writing txtfs above raises txtfs_TextChanged when the value differs, which puts the
        ' Enter prompt back into lblerr after it was cleared.
        dblarea1 = Convert.ToDecimal(txtarea1.Text)
        dblarea2 = Convert.ToDecimal(txtarea2.Text)
        dbltotalsd = Convert.ToDecimal(lbltotalsd.Text)
        dbllängd = Convert.ToDecimal(txtlängd.Text)
        dbllådbredd = Convert.ToDecimal(txtbredd.Text)

        ' Width is checked here because the depth formulas below divide by it.
        If dblarea1 = 0 Or dblarea2 = 0 Or dbltotalsd = 0 Or dbllådbredd = 0 Then
            lbllådvolym.Text = "?"
            Exit Sub
        End If

        ' Equilateral mode replaces the opening taper with one derived from width, total SD and
        ' start taper. The steps reduce to width² / (start taper × total SD) − 1: width 30, taper
        ' 1 and SD 200 give 900 / 200 − 1 = 3.5. A result under 1 is replaced with "1" by
        ' txtarea2_TextChanged.
        If chkliksidig.Checked = True Then
            ' Linjens bredd
            Dim dblbredd As Object = Convert.ToDecimal(txtbredd.Text)
            ' Rounds the width text in place to one decimal; a changed text raises
            ' txtbredd_TextChanged.
            txtbredd.Text = Math.Round(dblbredd, 1)

            ' Beräkna arean1
            If txtarea1.Text = "" Then
                txtarea1.Text = "?"
                Exit Sub
            End If

            dblarea1 = Convert.ToDecimal(txtarea1.Text)

            ' sdmultarea / width is the same quantity as depth 3 below, total SD times start taper
            ' over width.
            Dim sdmultarea As Object = dblarea1 * Convert.ToDecimal(lbltotalsd.Text)
            ' Beräkna SD1
            Dim sd1 As Object = sdmultarea / dblbredd

            Dim sdminusarea2 As Object = dblbredd - sd1

            'Beräkna area2
            Dim divarea2 As Object = (sdminusarea2 * dblbredd) / (sd1 * dblbredd)

            ' Visa resultatet
            txtarea2.Text = Math.Round(divarea2, 1)
        End If


        ' The ratio label shows opening over start taper, e.g. 1 and 2 give "(1:2)"; both texts
        ' are re-read because equilateral mode may have just rewritten txtarea2.
        If txtarea2.Text <> "" And txtarea1.Text <> "" Then
            dblarea1 = Convert.ToDecimal(txtarea1.Text)
            dblarea2 = Convert.ToDecimal(txtarea2.Text)
            If dblarea1 > 0 And dblarea2 > 0 Then
                lblstigning.Text = "(1:" & Math.Round(dblarea2 / dblarea1, 1) & ")"
            End If
        End If

        ' Same volume expression as in the Enter handlers; dbltotalsd and dbllängd still hold the
        ' values read above.
        lbllådvolym.Text = Math.Round(((dblarea1 * dbltotalsd + dblarea2 * dbltotalsd) / 2) * dbllängd / 1000, 1)

        ' lådmått som beror på längd och area1 och area2 och linjens bredd
        dbltotalsd = Convert.ToDecimal(lbltotalsd.Text)
        dblarea1 = Convert.ToDecimal(txtarea1.Text)
        dbllådbredd = Convert.ToDecimal(txtbredd.Text)

        'Invändig djup3  = (sd * area1) / bredd
        lbldjup3.Text = Math.Round((dbltotalsd * dblarea1) / dbllådbredd, 1)
        'Invändig djup1  = area2 / area1 * invändig djup3
        dblarea2 = Convert.ToDecimal(txtarea2.Text)
        ' Depth 1 is computed from the rounded lbldjup3 text, so it inherits that rounding.
        lbldjup1.Text = Math.Round(dblarea2 / dblarea1 * Convert.ToDecimal(lbldjup3.Text), 1)

        'Invändig djup 2 = (invändig djup1  + invändig djup3) / 2
        lbldjup2.Text = Math.Round((Convert.ToDecimal(lbldjup1.Text) + Convert.ToDecimal(lbldjup3.Text)) / 2, 1)

        'invändig bredd är samma som linjens bredd
        lblbredd.Text = Math.Round(Convert.ToDecimal(txtbredd.Text), 1)

        'invändig höjd är hälften av linjens längd
        lblhöjd.Text = Math.Round(Convert.ToDecimal(txtlängd.Text), 1) / 2
        ' Height above is half the rounded length, 100 giving 50; the speaker position is a third
        ' of the length, 33.3 cm for 100, shown in mm in the cut list.
        lblelementplacering.Text = Math.Round(dbllängd / 3, 1)

        Dim part1 As Object = Convert.ToDecimal(lblhöjd.Text) - Convert.ToDecimal(lbldjup2.Text)
        Dim part2 As Object = Convert.ToDecimal(lbldjup2.Text) - Convert.ToDecimal(lbldjup3.Text)
        ' Pitaghoras sats a^2 + b^2 = c^2    istället för att räkna höjden på trapetsen (transmissionslinjen) ..
        ' så är part1 = a , part2 = b, och c ber[ääknas så här;
        Dim lengthd1 As Object = Math.Round(Math.Sqrt(part1 ^ 2 + part2 ^ 2), 1)
        ' Elementets diameter + 4 cm
        Dim minbredd As Object = Math.Round(Math.Sqrt(Convert.ToDecimal(txtsd.Text) / 3.1415) * 2 + 4, 1)

        ' minbredd uses single-speaker SD, not the total: SD 210 gives 2 × √(210 / 3.1415) + 4 ≈
        ' 20.4 cm, so a width of 10 raises the warning.
        If Convert.ToDecimal(txtbredd.Text) < minbredd Then
            If chkeng.Checked = True Then
                lblerr.Text = "Warning: Box width is less than " & minbredd & " cm. Does the speaker fit?"
            Else
                lblerr.Text = "Varning: Lådans bredd är mindre än " & minbredd & " cm. Får elementet plats?"
            End If
        End If
        ' This check runs after the width warning and overwrites it in lblerr, so only the taper
        ' error shows when both apply.
        If dblarea1 > dblarea2 Then
            If chkeng.Checked = True Then
                lblerr.Text = "Error: Taper ratio is impossible (" & dblarea1 & "/" & dblarea2 & "). Use different values."
            Else
                lblerr.Text = "Fel: Avsmalningsförhållandet är omöjligt (" & dblarea1 & "/" & dblarea2 & "). Använd andra värden."
            End If
        End If

        ' Repainting both panels redraws the sketch from the new depth labels.
        Panel1.Refresh()
        Panel2.Refresh()

    End Sub

    ''' <summary>
    ''' Enter moves on to the opening taper, or straight to the width when equilateral mode has
    ''' disabled the opening field.
    ''' </summary>
    Private Sub txtarea1_KeyDown(sender As Object, e As KeyEventArgs) Handles txtarea1.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdberäkna.PerformClick()
            If (chkliksidig.Checked = False) Then
                txtarea2.Focus()
            End If
            If chkliksidig.Checked = True Then
                txtbredd.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter recalculates and moves to the width, the next input in the sequence.
    ''' </summary>
    Private Sub txtarea2_KeyDown(sender As Object, e As KeyEventArgs) Handles txtarea2.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdberäkna.PerformClick()
            txtbredd.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter on SD recalculates and moves to Fs.
    ''' </summary>
    Private Sub txtsd_KeyDown(sender As Object, e As KeyEventArgs) Handles txtsd.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdberäkna.PerformClick()
            txtfs.Focus()
        End If
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Draws two 2-pixel black lines whose shared start point follows depth 3's share of depth 1
    ''' plus depth 3, scaled by lbldrawwidth's width; the other ends are fixed at (125, 10) and (62,
    ''' 245) in panel coordinates.
    ''' </summary>
    Private Sub Panel1_Paint(sender As Object, e As Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        On Error Resume Next
        ' Depths 40 and 20 give 20 / 60 ≈ 0.33, so x is a third of lbldrawwidth's width plus 7;
        ' only an exact 0.5, from equal depths, uses offset 2.
        Dim dbldjup3x As Object = Convert.ToDecimal(lbldjup3.Text) / (Convert.ToDecimal(lbldjup1.Text) + Convert.ToDecimal(lbldjup3.Text))
        Dim x As Object
        If dbldjup3x = 0.5 Then
            x = (lbldrawwidth.Width * dbldjup3x) + 2
        Else
            x = (lbldrawwidth.Width * dbldjup3x) + 7
        End If
        ' A fresh pen is created and disposed for each line, since Pen holds a drawing resource.
        Dim myPen As New Pen(Drawing.Color.Black, 2)
        e.Graphics.DrawLine(myPen, x, 10, 125, 10) 'horisontella
        myPen.Dispose()
        myPen = New Pen(Drawing.Color.Black, 2)
        e.Graphics.DrawLine(myPen, x, 10, 62, 245)  'diagonala
        myPen.Dispose()
    End Sub


    ''' <summary>
    ''' Same drawing as Panel1_Paint, but the diagonal starts at depth 1's share and the horizontal
    ''' at depth 3's share; with depths 40 and 20 they start near two-thirds and one-third of the
    ''' width.
    ''' </summary>
    Private Sub Panel2_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint
        On Error Resume Next
        Dim dbldjup1x As Object = Convert.ToDecimal(lbldjup1.Text) / (Convert.ToDecimal(lbldjup1.Text) + Convert.ToDecimal(lbldjup3.Text))
        Dim dbldjup3x As Object = Convert.ToDecimal(lbldjup3.Text) / (Convert.ToDecimal(lbldjup1.Text) + Convert.ToDecimal(lbldjup3.Text))
        Dim x1 As Object
        Dim x3 As Object
        ' The two shares sum to 1, so depth 3's share is 0.5 exactly when depth 1's is, and one
        ' test picks the offset for both.
        If dbldjup1x = 0.5 Then
            x1 = (lbldrawwidth.Width * dbldjup1x) + 2 'räknas ut relativt till paneltjockleken
            x3 = (lbldrawwidth.Width * dbldjup3x) + 2
        Else
            x1 = (lbldrawwidth.Width * dbldjup1x) + 7 'räknas ut relativt till paneltjockleken
            x3 = (lbldrawwidth.Width * dbldjup3x) + 7
        End If
        Dim myPen As New Pen(Drawing.Color.Black, 2)
        e.Graphics.DrawLine(myPen, x3, 10, 125, 10) 'horisontella
        myPen.Dispose()
        myPen = New Pen(Drawing.Color.Black, 2)
        e.Graphics.DrawLine(myPen, x1, 10, 62, 245)  'diagonala
        myPen.Dispose()

    End Sub

    Private Sub ToolStripStatusLabel1_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Sets the flag and icon to Swedish at once, but captions written by cmdöversätt_Click stay
    ''' English because no handler writes Swedish captions; deleting the marker file makes the next
    ''' start stay Swedish.
    ''' </summary>
    Private Sub SvenskaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SvenskaToolStripMenuItem.Click
        toolstrip_lang.Image = picswe.Image
        chkeng.Checked = False
        MsgBox("Starta om programmet för att byta till Svenska.", vbApplicationModal)
        On Error Resume Next

        Dim strcurrentfile As String ' Filnamn med sökväg
        strcurrentfile = Application.ExecutablePath + "eng.ini"

        If System.IO.File.Exists(strcurrentfile) = True Then
            System.IO.File.Delete(strcurrentfile)
        End If

    End Sub

    ''' <summary>
    ''' Translates captions, checks chkeng so later messages are English, and creates the empty
    ''' marker file that Form1_Load looks for. When Form1_Load clicks this item the file already
    ''' exists and is left as it is.
    ''' </summary>
    Private Sub EngelskaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EngelskaToolStripMenuItem.Click
        toolstrip_lang.Image = piceng.Image
        cmdöversätt.PerformClick()
        chkeng.Checked = True
        On Error Resume Next

        Dim strcurrentfile As String ' Filnamn med sökväg
        strcurrentfile = Application.ExecutablePath + "eng.ini"

        If System.IO.File.Exists(strcurrentfile) = False Then
            'Open as an output file
            Dim fs As FileStream = System.IO.File.Create(strcurrentfile)
            fs.Close()
        End If

    End Sub

    Private Sub toolstrip_lang_Click(sender As System.Object, e As System.EventArgs) Handles toolstrip_lang.Click

    End Sub

    ''' <summary>
    ''' Writes fixed English captions into the named controls; it has no Swedish counterpart.
    ''' </summary>
    Private Sub cmdöversätt_Click(sender As System.Object, e As System.EventArgs) Handles cmdöversätt.Click

        Me.Text = "Transmission line / Quarter wave pipe"
        GroupBox1.Text = "Speaker parameters"
        GroupBox2.Text = "Box parameters"
        Label4.Text = "Length of line (cm)"
        Label3.Text = "Taper ratio"
        Label8.Text = "Width of line (cm)"
        chkliksidig.Text = "Equilateral (same width and depth)"
        Label15.Text = "Transmission line"
        Label16.Text = "Quarter wave pipe"
        GroupBox3.Text = "Box dimensions (cm)"
        Label9.Text = "Int. depth 1"
        Label10.Text = "Int. depth 2"
        Label11.Text = "Int. depth 3"
        Label12.Text = "Int. width"
        Label13.Text = "Int. height"
        Label7.Text = "Volume of line (liter)"
        Label17.Text = "Speaker placement"
        btnlådsidorTL.Text = "Panel dimensions..."
        Label18.Text = "cm from top"
        Label19.Text = "Material thickness (mm)"
        cmdstänglådsidor.Text = "Close"
        cmdavsluta.Text = "Exit"
        cmdhelp.Text = "Help..."
        cmdhelpclose.Text = "Close"
    End Sub

    ''' <summary>
    ''' Builds the cut list first, then shows boxlådsidor at GroupBox1's position so it covers the
    ''' input group.
    ''' </summary>
    Private Sub btnlådsidorTL_Click(sender As System.Object, e As System.EventArgs) Handles btnlådsidorTL.Click
        lblerr2.Text = ""
        cmdberäknalådsidor.PerformClick()
        boxlådsidor.Left = GroupBox1.Left
        boxlådsidor.Top = GroupBox1.Top
        boxlådsidor.Visible = True

    End Sub

    Private Sub txtlängd_Leave(sender As Object, e As EventArgs) Handles txtlängd.Leave

    End Sub

    Private Sub lblerr_Click(sender As Object, e As EventArgs) Handles lblerr.Click

    End Sub
    ''' <summary>
    ''' Turns the depth, width, height and position labels from the last calculation into a cut list
    ''' in mm, outer sizes in cm, a damping figure and assembly notes, in the language chkeng
    ''' selects.
    ''' </summary>
    Private Sub cmdberäknalådsidor_Click(sender As Object, e As EventArgs) Handles cmdberäknalådsidor.Click
        ' An empty, zero or unreadable thickness falls back to 19 mm before the list is built.
        If Not IsNumeric(txtmaterialtjocklek.Text) OrElse Val(txtmaterialtjocklek.Text) = 0 Then
            txtmaterialtjocklek.Text = "19"
        End If
        lblerr2.Text = ""

        ' A "?" volume means cmdberäkna stopped early and the box is unknown, so the list is too.
        If lbllådvolym.Text = "?" Then
            txtlådsidor.Text = "?"
            Exit Sub
        End If

        ' Pitaghoras sats a^2 + b^2 = c^2    istället för att räkna höjden på trapetsen (transmissionslinjen) ..
        ' så är part1 = a , part2 = b, och c ber[ääknas så här;
        Dim part1 As Object = Convert.ToDecimal(lblhöjd.Text) - Convert.ToDecimal(lbldjup2.Text)
        Dim part2 As Object = Convert.ToDecimal(lbldjup2.Text) - Convert.ToDecimal(lbldjup3.Text)
        ' With height 50, depth 2 30 and depth 3 20, the legs are 20 and 10, giving √500 ≈ 22.4 cm
        ' for the center piece.
        Dim lengthd1 As Object = Math.Round(Math.Sqrt(part1 ^ 2 + part2 ^ 2), 1)

        Dim panelmaterial As Object
        Dim panel1 As Object
        Dim panel2 As Object
        Dim panel3 As Object

        ' lådsidor
        panelmaterial = Convert.ToDecimal(txtmaterialtjocklek.Text)
        ' Labels hold cm, so ×10 gives mm, and a material thickness is added wherever a panel
        ' overlaps another: width 10, height 50 and thickness 19 give front and back 100 x 538 mm.
        panel1 = (Convert.ToDecimal(lblbredd.Text) * 10) & " x " & (Convert.ToDecimal(lblhöjd.Text) * 10 + panelmaterial + panelmaterial) & " mm"
        panel2 = (Convert.ToDecimal(lblbredd.Text) * 10) & " x " & (Convert.ToDecimal(lblhöjd.Text) * 10 + panelmaterial + panelmaterial) & " mm"
        ' The bottom spans twice depth 2 plus one thickness, 100 x 619 mm when depth 2 is 30.
        panel3 = (Convert.ToDecimal(lblbredd.Text) * 10) & " x " & (Convert.ToDecimal(lbldjup2.Text) * 2 * 10 + panelmaterial) & " mm"

        ' The top spans depth 1 plus one thickness, 100 x 419 mm when depth 1 is 40.
        Dim panel4 As Object = (Convert.ToDecimal(lblbredd.Text) * 10) & " x " & (Convert.ToDecimal(lbldjup1.Text) * 10 + panelmaterial) & " mm"
        Dim panel5 As Object = (Convert.ToDecimal(lblbredd.Text) * 10) & " x " & (lengthd1 * 10) & " mm"
        ' Sides add three thicknesses to twice depth 2 and two to the height, 657 x 538 mm in the
        ' same example; the optional extra front adds two to each, 138 x 538 mm.
        Dim panel6 As Object = (Convert.ToDecimal(lbldjup2.Text) * 2 * 10 + panelmaterial + panelmaterial + panelmaterial) & " x " & (Convert.ToDecimal(lblhöjd.Text) * 10 + panelmaterial + panelmaterial) & " mm"
        Dim panel7 As Object = (Convert.ToDecimal(lblbredd.Text) * 10 + panelmaterial + panelmaterial) & " x " & (Convert.ToDecimal(lblhöjd.Text) * 10 + panelmaterial + panelmaterial) & " mm"


        Dim MyStr As String
        ' engelska starts False, so the Swedish text is built unless chkeng is checked.
        Dim engelska As Boolean
        If chkeng.Checked = True Then
            engelska = True
        End If
        If engelska Then
            MyStr = "Material thickness: " & panelmaterial & " mm" & vbCrLf
            MyStr = MyStr + "2 pc front/back:" & vbTab & vbTab & panel1 & vbCrLf
            MyStr = MyStr + "1 pc bottom:" & vbTab & vbTab & panel3 & vbCrLf
            MyStr = MyStr + "1 pc top:" & vbTab & vbTab & vbTab & panel4 & vbCrLf
            MyStr = MyStr + "1 pc center piece:" & vbTab & vbTab & panel5 & vbCrLf
            MyStr = MyStr + "2 pc sides:" & vbTab & vbTab & vbTab & panel6 & vbCrLf & vbCrLf
            MyStr = MyStr + "Optional:" & vbCrLf
            MyStr = MyStr + "1 pc extra front:" & vbTab & vbTab & panel7 & vbCrLf
            MyStr = MyStr + vbCrLf
            MyStr = MyStr + ("Speaker is placed with center " & Convert.ToDecimal(lblelementplacering.Text) * 10 & " mm down the baffle.") & vbCrLf
            MyStr = MyStr + vbCrLf
            MyStr = MyStr + "Outer dimensions of the box: " & vbCrLf
            ' Outer sizes add thicknesses converted to cm: height 50 + 1.9 + 1.9 = 53.8, width
            ' 13.8, and depth 60 + 3 × 1.9 = 65.7.
            MyStr = MyStr & (Convert.ToDecimal(lblhöjd.Text) + (panelmaterial) / 10 + (panelmaterial) / 10) & " cm height" & vbCrLf
            MyStr = MyStr & (Convert.ToDecimal(lblbredd.Text) + (panelmaterial) / 10 + (panelmaterial) / 10) & " cm width" & vbCrLf
            MyStr = MyStr & ((Convert.ToDecimal(lbldjup2.Text) * 2) + (panelmaterial) / 10 + (panelmaterial) / 10 + (panelmaterial) / 10) & " cm depth." & vbCrLf
        Else
            MyStr = "Materialtjocklek: " & panelmaterial & " mm" & vbCrLf
            MyStr = MyStr + "2 st fram/baksida:" & vbTab & vbTab & panel1 & vbCrLf
            MyStr = MyStr + "1 st botten:" & vbTab & vbTab & panel3 & vbCrLf
            MyStr = MyStr + "1 st topp:" & vbTab & vbTab & vbTab & panel4 & vbCrLf
            MyStr = MyStr + "1 st mittenbit:" & vbTab & vbTab & panel5 & vbCrLf
            MyStr = MyStr + "2 st sidor:" & vbTab & vbTab & vbTab & panel6 & vbCrLf & vbCrLf
            MyStr = MyStr + "Valfritt:" & vbCrLf
            MyStr = MyStr + "1 st extra framsida:" & vbTab & vbTab & panel7 & vbCrLf
            MyStr = MyStr + vbCrLf
            MyStr = MyStr + ("Elementet placeras med centrum " & Convert.ToDecimal(lblelementplacering.Text) * 10 & " mm ner på baffeln.") & vbCrLf
            MyStr = MyStr + vbCrLf
            MyStr = MyStr + "Lådans yttermått: " & vbCrLf
            MyStr = MyStr & (Convert.ToDecimal(lblhöjd.Text) + (panelmaterial) / 10 + (panelmaterial) / 10) & " cm hög" & vbCrLf
            MyStr = MyStr & (Convert.ToDecimal(lblbredd.Text) + (panelmaterial) / 10 + (panelmaterial) / 10) & " cm bred" & vbCrLf
            MyStr = MyStr & ((Convert.ToDecimal(lbldjup2.Text) * 2) + (panelmaterial) / 10 + (panelmaterial) / 10 + (panelmaterial) / 10) & " cm djup." & vbCrLf
        End If

        Dim dampeningmin, dampeningmax As Object

        ' Both damping figures scale with volume: 30 litres gives 30 / 1000 × 35.31467 ≈ 1.059,
        ' then dampeningmax = 0.75 × 1.059 ≈ 0.79 and dampeningmin = 0.45 × 0.79 ≈ 0.36, so the
        ' first value here is only an intermediate.
        dampeningmin = (Convert.ToDecimal(lbllådvolym.Text) / 1000) * 35.31467
        dampeningmax = (0.75 * dampeningmin)
        dampeningmin = (dampeningmax * 0.45)


        ' The English text prints dampeningmax with lb, the Swedish text prints dampeningmin with
        ' kg.
        If engelska Then
            MyStr = MyStr & vbCrLf
            MyStr = MyStr + "Dampening between 0 - " & Math.Round(dampeningmax, 2) & " lb. " & _
            "Dampen more in the beginning of the line and less towards the opening." & vbCrLf
            MyStr = MyStr & vbCrLf
            MyStr = MyStr + "The box is assembled so that the sides are assembled last. You should therefore see the box as it looks in the picture before you mount the sides." & vbCrLf & _
           "The front and back should cover the top and bottom, and the center piece is mounted with the screw through the top and down into the center piece." & vbCrLf & _
           "If you do not want the opening upwards, you can turn the box over and place the box on suitable speaker stands."
        Else
            MyStr = MyStr & vbCrLf
            MyStr = MyStr + "Dämpning mellan 0 - " & Math.Round(dampeningmin, 2) & " kg. " & _
            "Dämpa mer i början av linjen och mindre längre ut mot öppningen." & vbCrLf
            MyStr = MyStr & vbCrLf
            MyStr = MyStr + "Lådan byggs ihop så att sidorna monteras sist. Du ska alltså se lådan som den ser ut på bilden innan du monterar sidorna." & vbCrLf & _
           "Fram och baksida ska täcka topp och botten, och mittenbiten monteras med skruven genom toppen och ner i mittenbiten." & vbCrLf & _
           "Vill du inte ha öppningen uppåt kan du vända på lådan och ställa lådan på lämpliga fötter."
        End If

        txtlådsidor.Text = MyStr

    End Sub

    ''' <summary>
    ''' Thickness edits prompt in lblerr2, kept apart from the main form's messages in lblerr.
    ''' </summary>
    Private Sub txtmaterialtjocklek_TextChanged(sender As Object, e As EventArgs) Handles txtmaterialtjocklek.TextChanged
        If chkeng.Checked = True Then
            lblerr2.Text = "Press Enter to calculate"
        Else
            lblerr2.Text = "Tryck Enter för att beräkna"
        End If
    End Sub

    ''' <summary>
    ''' Enter rebuilds the list with the new thickness.
    ''' </summary>
    Private Sub txtmaterialtjocklek_KeyDown(sender As Object, e As KeyEventArgs) Handles txtmaterialtjocklek.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdberäknalådsidor.PerformClick()
        End If
    End Sub

    Private Sub btnlådsidorKV_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub cmdstänglådsidor_Click(sender As Object, e As EventArgs) Handles cmdstänglådsidor.Click
        boxlådsidor.Visible = False
    End Sub

    ''' <summary>
    ''' Application.Exit closes the forms, and End then ends the process at once.
    ''' </summary>
    Private Sub cmdavsluta_Click(sender As Object, e As EventArgs) Handles cmdavsluta.Click
        Application.Exit()
        End
    End Sub

    ''' <summary>
    ''' Opens the site through the shell, which hands the address to the system's default handler;
    ''' with errors resumed, a failed start is ignored.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        On Error Resume Next
        ' Declares the Process object variable p.
        Dim p As Process

        ' Initializes an instance of the p object.
        p = New Process

        p.StartInfo.FileName = "www.velvarix.example/hifi"
        p.StartInfo.UseShellExecute = True
        p.Start()

    End Sub

    ''' <summary>
    ''' Builds the help text in the current language and shows grouphelp over GroupBox1's position,
    ''' the same spot boxlådsidor uses.
    ''' </summary>
    Private Sub cmdhelp_Click(sender As Object, e As EventArgs) Handles cmdhelp.Click
        Dim myStr As String

        If chkeng.Checked = True Then
            mystr = "SD:" & vbCrLf & _
"Speaker cone area. If you cannot find the value for your speaker, you can measure the cone yourself or use the following; " & _
"6 inch: 130 cm2, 8 inch: 210 cm2, 10 inch: 330-340 cm2." & vbCrLf & vbCrLf & _
"In the next field, enter how many speakers with the same cone area you intend to use in the box." & vbCrLf & vbCrLf & _
"Fs:" & vbCrLf & _
"The speakers Fs value, alternatively the desired tuning frequency for the box. Recommended: Same as speaker Fs." & vbCrLf & vbCrLf & _
"Line length:" & vbCrLf & _
"Related to Fs. You can choose the length yourself, but this will change Fs." & vbCrLf & vbCrLf & _
"Taper ratio:" & vbCrLf & _
"The difference in size between the beginning and the end of the box. " & _
"With ratio 1:2, the end (opening) is the same as 1 x SD and the beginning is the same as 2 x SD. " & _
"If you want the opening to be half of the SD, you can choose 0.5 / 1.5, which becomes a ratio of 1:3. " & _
"Recommended: 1:2 to 1:4." & vbCrLf & vbCrLf & _
"Line width:" & vbCrLf & _
"Select the desired width. Make sure the speaker fits. Recommended: As small a width as possible." & vbCrLf & vbCrLf & _
"Equilateral:" & vbCrLf & _
"If you want the width and depth to be the same, you can select this." & vbCrLf & _
"Click the Panel dimensions button to get a list of all the saw measurements you need to build the box." & vbCrLf & vbCrLf & _
"If you want to learn more about these box types, see these pages:" & vbCrLf & vbCrLf & _
"https://www.t-linespeakers.org/design/MJK-for-dummies/index.html" & vbCrLf & vbCrLf & _
"http://www.quarter-wave.com/" & vbCrLf & vbCrLf & _
"/Brilanex Belrinia, www.velvarix.example/hifi"
        Else
            mystr = "SD:" & vbCrLf & _
"Elementets konarea. Om du inte hittar värdet för ditt element kan du mäta konen själv eller använda följande; " & _
"6 tum: 130 cm2, 8 tum: 210 cm2, 10 tum: 330-340 cm2." & vbCrLf & vbCrLf & _
"I nästa fält ska du ange hur många element med samma konarea du tänker använda i lådan." & vbCrLf & vbCrLf & _
"Fs:" & vbCrLf & _
"Elementets Fs-värde, alternativt önskad avstämningsfrekvens för lådan. Rekommenderat: Samma som elementets Fs." & vbCrLf & vbCrLf & _
"Linjens längd:" & vbCrLf & _
"Hänger ihop med Fs. Du kan själv välja längd, men detta kommer ändra Fs." & vbCrLf & vbCrLf & _
"Avsmalningsförhållande:" & vbCrLf & _
"Skillnaden i storlek mellan början och slutet av lådan. " & _
"Med ratio 1:2 är slutet (öppningen) samma som 1 x SD och början samma som 2 x SD. " & _
"Vill du att öppningen ska vara hälften av SD kan du välja 0,5 / 1,5, vilket blir ratio 1:3. " & _
"Rekommenderat: 1:2 till 1:4." & vbCrLf & vbCrLf & _
"Linjens bredd:" & vbCrLf & _
"Välj önskad bredd. Se till att elementet får plats. Rekommenderat: Så liten bredd som möjligt." & vbCrLf & vbCrLf & _
"Liksidig:" & vbCrLf & _
"Om du vill att bredd och djup ska vara samma kan du välja detta." & vbCrLf & vbCrLf & _
"Klicka på knappen Lådsidor för att få en lista med alla sågmått du behöver för att bygga lådan." & vbCrLf & vbCrLf & _
"Vill du lära dig mer om dessa lådtyper, se dessa sidor:" & vbCrLf & vbCrLf & _
"https://www.t-linespeakers.org/design/MJK-for-dummies/index.html" & vbCrLf & vbCrLf & _
"http://www.quarter-wave.com/" & vbCrLf & vbCrLf & _
"/Brilanex Belrinia, www.velvarix.example/hifi"
        End If

        txthelp.Text = myStr
        grouphelp.Left = GroupBox1.Left
        grouphelp.Top = GroupBox1.Top
        grouphelp.Visible = True


    End Sub

    Private Sub cmdhelpclose_Click(sender As Object, e As EventArgs) Handles cmdhelpclose.Click
        grouphelp.Visible = False
    End Sub

End Class
