Partial Public Class TemplateMassCalc1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Average mass is the default, so product ions stay hidden until the user switches to
    ''' monoisotopic.
    ''' </summary>
    Private Sub TemplateMassCalc1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Sets default radio button to be average mass
        RdbAverageMass.Checked = True

        'Sets starting time and date to be displayed in tool strip
        ToolStripStatusLabel2.Text = Now()

        'Sets focus to Calculate Button
        btnFindMass.Focus()

    End Sub


    ''' <summary>
    ''' Each click recalculates everything from the current sequence and settings and rewrites the
    ''' mass, all three m/z fields and the ion field.
    ''' </summary>
    Private Sub btnFindMass_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFindMass.Click
        Dim em As MassFormula
        Dim sc As SeqCarrier

        'Sets intial conditions when start button is pressed
        InitialConditionsMass()

        'Cleans up the sequence entered by the user
        sc = SanitizeSequence(txbSequence.Text, True)

        'Searches for user input errors.
        If InputFieldErrorCheck(sc) = False Then
            ' A failed input check returns before any result or the status time is written.
            Exit Sub
        End If

        'Find mass calculates the sequence mass and charge condition
        em = GetMass(sc.txtSStext)

        'Displays the sequence mass for user 
        txbMass.Text = GetNumber(em.Mass)

        'Displays the 1+ charge condiiton mass number
        txbmz1.Text = GetNumber((em.Mass + conProtonMass) / 1)

        'Displays the 2+ charge condiiton mass number
        txbmz2.Text = GetNumber((em.Mass + (conProtonMass * 2)) / 2)

        'Displays the 3+ charge condiiton mass number
        txbmz3.Text = GetNumber((em.Mass + (conProtonMass * 3)) / 3)

        'Checks to see if mono mass radio buttin is active before displaying product ions
        If RdbMonoisotopicMass.Checked Then

            'Checks for sulfur bonds product ions are not calculated
            If chkBox_Sulfer.Checked = False Then
                ' Re-enabled here because an earlier run in average mode or with a disulfide
                ' selected leaves the field disabled.
                txbIons.Enabled = True
                'If there are no disufides proedcue ions are generated
                txbIons.Text = GetIons(sc.txtSStext)
            Else : txbIons.Text = "Product ions are not displayed when disulfide bond selection is active"
                ' Disabled so the explanation shows in place of ions. The next monoisotopic run
                ' without a disulfide enables it again.
                txbIons.Enabled = False
            End If
        Else : txbIons.Text = "Product ions are only displayed when the monoisotopic mass selection is active"
            ' Same pattern for average mode, because GetIons is called only when monoisotopic mass
            ' is selected.
            txbIons.Enabled = False
        End If

        'Updates tool strip when analysis is run
        ToolStripStatusLabel2.Text = Now()

        'Clear module values used to calcuate mass for next run
        em.Mass = 0
        sc.txtSStext = ""

    End Sub


End Class
