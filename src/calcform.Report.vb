' Builds and delivers the tube-side calculation report for this form in three ways: email, print
' and file export. SendReportByEmail first checks the contact inputs with AreInputsValid and has
' mainform save the calculation when no attachment path is set or AppNameChanged is True. It then
' sends through SendMailWithAttachment and, if that fails, opens a mail link through
' Utilities.OpenLink that carries the results text instead of a file. PrintReport applies the
' chosen page settings to PrintDocument1 and calls Print, which raises OnPrintPage. OnPrintPage
' derives the inlet, outlet and mean property values from the form's stored calculation fields and
' draws them on one page. ExportReport writes the results box as RTF or as converted markup.
Partial Public Class calcform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When True, SendReportByEmail saves again before sending. Sending goes ahead only if this
    ''' flag is False after that save and _attachmentPath is set.
    ''' </summary>
    Private AppNameChanged As Boolean


    ''' <summary>
    ''' Warns the user, then reads a property of the sender by name and matches its value against
    ''' several keys. Each match opens one tab and focuses the text box for that input. A value that
    ''' matches no key leaves only the warning.
    ''' </summary>
    Private Sub ValidateInputs(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The warning is modal, so the tab switch and focus happen only after the user dismisses
        ' it.
        MessageBox.Show(StringTable.qa(-1645756660), StringTable.qa(-1645756593), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        ' CallByName reads the property late-bound at run time, so the sender must expose a
        ' property with that name or the call throws.
        Select Case CallByName(sender, StringTable.qa(-1645763293), CallType.Get)
            ' Several keys lead to the same tab and box. The first Case that matches wins, so the
            ' order of Cases matters only if a key repeats.
            Case StringTable.qa(-1645771415), StringTable.qa(-1645769781)
                ShowTab(StringTable.qa(-1645769332))
                allowedPresDropTubesideTxt.Focus()
            Case StringTable.qa(-1645771444)
                ShowTab(StringTable.qa(-1645770432))
                jobNoTxt.Focus()
            Case StringTable.qa(-1645769812)
                ShowTab(StringTable.qa(-1645769332))
                allowedPresDropTubesideTxt.Focus()
            Case StringTable.qa(-1645770147), StringTable.qa(-1645770216)
                ShowTab(StringTable.qa(-1645769332))
                nozzlePresDropTubesideTxt.Focus()
            Case StringTable.qa(-1645771307)
                ShowTab(StringTable.qa(-1645769332))
                allowedPresDropTubesideTxt.Focus()
        End Select

    End Sub

    ''' <summary>
    ''' Runs when enquiryButton is clicked. If AreInputsValid rejects the inputs, nothing is saved
    ''' or sent.
    ''' </summary>
    Private Sub SendReportByEmail(ByVal sender As Object, ByVal e As System.EventArgs) Handles enquiryButton.Click

        'sends the calc results by email as text in the body
        'must be validated for  incompleteness before this can be completed.


        If AreInputsValid() Then

            ' Or evaluates both sides. A missing attachment path or a changed name leads to a
            ' warning and an automatic save.
            If _attachmentPath Is Nothing Or AppNameChanged Then
                MessageBox.Show(StringTable.qa(-1645756558), StringTable.qa(-1645756541), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                ' save automatically
                My.Forms.mainform.SaveCalc(True)

            End If

            ' Tests the same state again after the save. If the save left no path, or the flag is
            ' still set, the method ends silently after the warning.
            If Not (_attachmentPath Is Nothing Or AppNameChanged) Then

                ' The mail body holds the customer name, a timestamp, the contact details and the
                ' comments typed into the form.
                Dim strb As New System.Text.StringBuilder

                With strb
                    .Append(StringTable.qa(-1645756493)).AppendLine()
                    .AppendLine()
                    .Append(StringTable.qa(-1645756506) & My.Forms.mainform.My_DLLCustomerName).AppendLine()
                    .AppendLine()
                    ' Now is formatted with a pattern taken from the string table, so the body
                    ' shows the send time, not the calculation time.
                    .Append(StringTable.qa(-1645756430) & Format(Now, StringTable.qa(-1645756433))).AppendLine()
                    .Append(StringTable.qa(-1645757424) & emailAddressTxt.Text).AppendLine()
                    .Append(StringTable.qa(-1645757434) & contactNameTxt.Text).AppendLine()
                    .Append(StringTable.qa(-1645757397) & emailCommentsTxt.Text).AppendLine()
                    .AppendLine()
                    .Append(StringTable.qa(-1645757348)).AppendLine()
                    .AppendLine()
                    .Append(StringTable.qa(-1645757313))
                    .AppendLine()


                End With


                Dim res As Boolean
                ' Fixed recipient, with the customer address from emailAddressTxt as the copy recipient.
                res = SendMailWithAttachment(StringTable.qa(-1645757329), emailAddressTxt.Text, StringTable.qa(-1645757300) & My.Forms.mainform.My_DLLCustomerName, strb.ToString)
                ' SMTP failed, so the body is rebuilt for a mail link, which has no attachment
                ' parameter. The closing text of the SMTP body is replaced by a banner and the
                ' full plain text of the results box.
                If res = False Then

                    strb = New System.Text.StringBuilder

                    With strb
                        .Append(StringTable.qa(-1645756493)).AppendLine()
                        .AppendLine()
                        .Append(StringTable.qa(-1645756506) & My.Forms.mainform.My_DLLCustomerName).AppendLine()
                        .AppendLine()
                        .Append(StringTable.qa(-1645756430) & Format(Now, StringTable.qa(-1645756433))).AppendLine()
                        .Append(StringTable.qa(-1645757424) & emailAddressTxt.Text).AppendLine()
                        .Append(StringTable.qa(-1645757434) & contactNameTxt.Text).AppendLine()
                        .Append(StringTable.qa(-1645757397) & emailCommentsTxt.Text).AppendLine()
                        .AppendLine()
                        .Append(StringTable.qa(-1645757259)).AppendLine()
                        ' Thirty underscores on each side frame the banner title. A one-character
                        ' title gives a 61-character line.
                        .Append("_"c, 30).Append(StringTable.qa(-1645757278)).Append("_"c, 30).AppendLine()
                        .AppendLine()


                        ' The notes' plain text, read from the box so the user's clipboard is kept.
                        .Append(resultsBoxRTxt.Text)

                    End With

                    ' OpenLink gets the same recipient and subject as the SMTP attempt. It returns
                    ' False when the link cannot be opened, and only that case shows an error; a
                    ' successful link shows no confirmation.
                    res = Utilities.OpenLink(StringTable.qa(-1645757329), StringTable.qa(-1645757300) & My.Forms.mainform.My_DLLCustomerName, strb.ToString)
                    If res = False Then
                        MessageBox.Show(StringTable.qa(-1645757225), StringTable.qa(-1645757184), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If



                Else
                    ' Reached only when SMTP delivery returned True.
                    MessageBox.Show(StringTable.qa(-1645757133), StringTable.qa(-1645757061), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If


            End If



        End If

    End Sub


    ''' <summary>
    ''' Returns True only if every statement in the Try block completes, including Send. The From
    ''' address, host and credentials come from the string table, and the file at _attachmentPath is
    ''' attached. The wait cursor is shown for the whole call and reset on both outcomes.
    ''' </summary>
    Public Function SendMailWithAttachment(ByVal ToAddress As String, ByVal CCAddress As String, ByVal EmailSubject As String, ByVal EmailBody As String) As Boolean

        Me.Cursor = Cursors.WaitCursor

        Dim Success As Boolean
        ' Both objects are IDisposable and are disposed after the Try block, whether the send
        ' worked or failed.
        Dim smtp As New System.Net.Mail.SmtpClient
        Dim mail As New System.Net.Mail.MailMessage
        ' Building the message is guarded with Send: an empty or malformed address, or a missing
        ' attachment file, returns False like a failed Send, and the wait cursor is reset.
        Try
            mail.From = New System.Net.Mail.MailAddress(StringTable.qa(-1645757074), StringTable.qa(-1645757055))
            ' The CC address comes from the form's email box, so the customer receives a copy.
            mail.CC.Add(CCAddress)


            mail.To.Add(ToAddress)
            mail.Subject = EmailSubject

            mail.Body = EmailBody


            ' A Nothing path makes the Attachment constructor throw, so the method returns False
            ' without sending.
            mail.Attachments.Add(New System.Net.Mail.Attachment(_attachmentPath))

            smtp.Host = StringTable.qa(-1645757015)
            ' Default credentials are switched off and explicit ones are set. With EnableSsl on
            ' port 587, SmtpClient upgrades the connection with STARTTLS.
            smtp.UseDefaultCredentials = False
            smtp.Port = 587
            smtp.EnableSsl = True
            smtp.Credentials = New System.Net.NetworkCredential(StringTable.qa(-1645756962), StringTable.qa(-1645756988))
            smtp.Send(mail)
            ' Success keeps its default of False unless Send returns normally.
            Success = True
        Catch ex As Exception
            Success = False
        End Try

        ' Disposing the message closes the attachment's file.
        mail.Dispose()
        smtp.Dispose()
        smtp = Nothing
        mail = Nothing

        ' Reset after disposal, so the cursor stays busy until cleanup is done.
        Me.Cursor = Cursors.Default
        Return Success

    End Function

    ''' <summary>
    ''' Runs every check before returning, and each failed check shows its own message, so a user
    ''' can see two warnings in a row. The email text must contain both substrings from the table
    ''' and be at least 4 characters long. The contact name must be at least 2 characters: "Al"
    ''' passes, "A" fails.
    ''' </summary>
    Private Function AreInputsValid() As Boolean
        ' True once any check fails; the result is its negation.
        Dim cancel As Boolean = False

        If Not emailAddressTxt.Text.Contains(StringTable.qa(-1645756939)) Or Not emailAddressTxt.Text.Contains(StringTable.qa(-1645762911)) _
        Or emailAddressTxt.Text.Length < 4 Then
            cancel = True
            MessageBox.Show(StringTable.qa(-1645756947), StringTable.qa(-1645755843), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End If


        If contactNameTxt.Text.Length < 2 Then
            cancel = True
            MessageBox.Show(StringTable.qa(-1645755871), StringTable.qa(-1645755843), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If


        Return Not cancel

    End Function

    Sub PrintReport()

        'produces a proper print head
        Dim pageSetUp As New PageSetupDialog
        pageSetUp.Document = PrintDocument1
        Dim Gutter As Int32 = 100
        pageSetUp.PageSettings.Margins.Left = Gutter 'set left margin to one inch
        pageSetUp.PageSettings.Margins.Right = Gutter 'set right margin to one inch
        pageSetUp.PageSettings.Margins.Top = Gutter 'set top margin to one inch
        pageSetUp.PageSettings.Margins.Bottom = Gutter 'set bottom margin to one inch
        ' The print queue shows this name: a prefix followed by the form caption.
        PrintDocument1.DocumentName = StringTable.qa(-1645755792) & Me.Text


        ' Cancelling the dialog prints nothing and leaves PrintDocument1's settings unchanged.
        If pageSetUp.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Copying the chosen settings matters because OnPrintPage reads its margins and paper
            ' size from DefaultPageSettings.
            PrintDocument1.DefaultPageSettings = pageSetUp.PageSettings
            PrintDocument1.PrinterSettings = pageSetUp.PrinterSettings
            'Print the document because We clicked OK From print dialog
            If pageSetUp.PrinterSettings.IsValid Then

                ' Raises PrintPage, handled by OnPrintPage. That handler never sets HasMorePages,
                ' so the job ends after one page.
                PrintDocument1.Print()

            End If
        End If

        pageSetUp = Nothing
    End Sub


    ''' <summary>
    ''' Lets the user pick a file name, with the form caption plus a suffix as the default. The
    ''' content written depends on keys found in the upper-cased path. If neither key matches, the
    ''' file is still created but left empty.
    ''' </summary>
    Sub ExportReport()

        Dim strExportFile As String
        Dim SaveasExport As New SaveFileDialog

        SaveasExport.DefaultExt = StringTable.qa(-1645755805)
        SaveasExport.Filter = StringTable.qa(-1645755760)
        SaveasExport.Title = StringTable.qa(-1645755694)
        SaveasExport.FileName = Me.Text & StringTable.qa(-1645755649)

        If SaveasExport.ShowDialog = Windows.Forms.DialogResult.OK Then
            strExportFile = SaveasExport.FileName
            ' FileMode.Create truncates an existing file of the same name before writing.
            Dim ExportFile As New System.IO.FileStream(strExportFile, System.IO.FileMode.Create)
            Dim sw As New System.IO.StreamWriter(ExportFile)

            ' write the RTF export..
            If UCase(strExportFile).Contains(StringTable.qa(-1645755666)) Then
                ' Writes the raw RTF markup of the results box.
                sw.Write(resultsBoxRTxt.Rtf)
            ElseIf UCase(strExportFile).Contains(StringTable.qa(-1645755623)) Then
                ' Writes the results box converted by Utilities.ConvertRichTextToMarkup.
                sw.Write(Utilities.ConvertRichTextToMarkup(resultsBoxRTxt))
            End If
            ' Closing the StreamWriter flushes it and closes the FileStream under it.
            sw.Close()
            sw = Nothing

        End If
        SaveasExport = Nothing

    End Sub

    ''' <summary>
    ''' Builds three text blocks: a heading, a property table and a status part. It then draws them
    ''' with two logos inside a frame set by PrintDocument1's margins. The fonts are created on each
    ''' call and disposed at the end.
    ''' </summary>
    Private Sub OnPrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim printFont As New Drawing.Font(StringTable.qa(-1645764830), 10, Drawing.GraphicsUnit.Point)
        Dim printFontBold As New Drawing.Font(StringTable.qa(-1645764830), 10, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point)

        Dim rptHeading, rptTextUnits As String

        rptTextUnits = String.Empty

        ' The heading joins the customer, caption, print time, application version and case
        ' fields. An application-name line is added only when AppNameOutput is not empty. It also
        ' includes the tube geometry. The bore is computed inline as OD minus twice the wall: OD
        ' 25.4 and wall 1.65 give 22.1. CSng throws if either text box is not numeric.
        rptHeading = _
         StringTable.qa(-1645755627) & My.Forms.mainform.My_DLLCustomerName & StringTable.qa(-1645755590) & Me.Text & _
                        StringTable.qa(-1645755601) & FormatDateTime(Now, DateFormat.GeneralDate) & StringTable.qa(-1645755561) & _
                        My.Application.Info.Version.ToString & StringTable.qa(-1645761735) & _
                        IIf(Len(AppNameOutput) > 0, StringTable.qa(-1645755535) & AppNameOutput & StringTable.qa(-1645761735), String.Empty) & _
                        StringTable.qa(-1645755504) & StringTable.qa(-1645755464) & CaseDescription & StringTable.qa(-1645761735) & _
                        StringTable.qa(-1645755472) & StringTable.qa(-1645755464) & JobRunNumber & StringTable.qa(-1645761735) & _
                        StringTable.qa(-1645755482) & StringTable.qa(-1645755464) & StringTable.qa(-1645755464) & ItemNumber & StringTable.qa(-1645761735) & _
                        StringTable.qa(-1645755447) & StringTable.qa(-1645755464) & StringTable.qa(-1645755464) & RemarksSpec & StringTable.qa(-1645761735) & _
                        StringTable.qa(-1645755400) & StringTable.qa(-1645755464) & MaterialRequired & StringTable.qa(-1645761735) & _
                        StringTable.qa(-1645761735) & StringTable.qa(-1645755423) & StringTable.qa(-1645761735) & _
                        StringTable.qa(-1645769190) & StringTable.qa(-1645755464) & StringTable.qa(-1645755464) & StringTable.qa(-1645755464) & StringTable.qa(-1645755464) & BundleType & StringTable.qa(-1645761735) & _
                        StringTable.qa(-1645756399) & TubeLengthTxt.Text & StringTable.qa(-1645756409) & StringTable.qa(-1645755464) & StringTable.qa(-1645755464) & _
                        (CSng(TubeODTxt.Text) - 2 * CSng(WallThicknessTxt.Text)) & StringTable.qa(-1645759219) & TubeODTxt.Text & StringTable.qa(-1645761735) & _
                        StringTable.qa(-1645756376) & TotalTubesPerBundleTxt.Text & StringTable.qa(-1645756324) & _
                        StringTable.qa(-1645755464) & StringTable.qa(-1645755464) & StringTable.qa(-1645755464) & materialCombobox.Text & StringTable.qa(-1645761735)


        ' Appends the operating data, each value next to its unit label's text. This covers
        ' passes, tube count, fluid, flow, the allowed, calculated, nozzle and combined pressure
        ' drops, the temperatures, the heat transfer coefficient and fouling.
        rptHeading = rptHeading & _
        StringTable.qa(-1645756331) & NumTubePassesBundle & StringTable.qa(-1645756299) & TotalTubesBundle & _
        StringTable.qa(-1645756275) & FluidName & StringTable.qa(-1645756208) & totalFlowRateUnitsLbl.Text & StringTable.qa(-1645756161) & totalFlowRateTxt.Text & _
        StringTable.qa(-1645756183) & allowedPresDropTubesideUnitsLbl.Text & StringTable.qa(-1645756161) & allowedPresDropTubesideTxt.Text & StringTable.qa(-1645756159) & PressureDropCalcUnitsLbl.Text & _
        StringTable.qa(-1645756161) & PressureDropCalcTxt.Text & StringTable.qa(-1645756072) & nozzlePresDropTubesideUnitsLbl.Text & StringTable.qa(-1645756089) & nozzlePresDropTubesideTxt.Text & _
        StringTable.qa(-1645756046) & PressureDropCalcUnitsLbl.Text & StringTable.qa(-1645756161) & _combinedPressureDrop & StringTable.qa(-1645756023) & inletTempUnitsLbl.Text & _
        StringTable.qa(-1645756161) & inletTempTxt.Text & StringTable.qa(-1645755986) & outletTempUnitsLbl.Text & StringTable.qa(-1645756161) & outletTempTxt.Text & _
        StringTable.qa(-1645755964) & TubesideHTCCalcUnitsLbl.Text & StringTable.qa(-1645756324) & TubesideHTCCalcTxt.Text & StringTable.qa(-1645754853) & foulingTendencyCombobox.Text & _
        StringTable.qa(-1645754823) & foulingResistanceUnitsLbl.Text & StringTable.qa(-1645754842) & foulingResistanceTxt.Text & StringTable.qa(-1645754798) & foulingTypeTxt.Text & _
        StringTable.qa(-1645754755)

        ' Each row gives an inlet value and unit, then an outlet value and unit, for density,
        ' conductivity, specific heat, bulk viscosity and wall viscosity.
        rptTextUnits = StringTable.qa(-1645754776) & tubesideInletDensityTxt.Text & StringTable.qa(-1645759249) & tubesideInletDensityUnitsLbl.Text & StringTable.qa(-1645757445) & tubesideOutletDensityTxt.Text & StringTable.qa(-1645772729) & tubesideOutletDensityUnitsLbl.Text & _
                        StringTable.qa(-1645754696) & tubesideInletConductTxt.Text & StringTable.qa(-1645759249) & tubesideInletConductUnitsLbl.Text & StringTable.qa(-1645757445) & tubesideOutletConductTxt.Text & StringTable.qa(-1645772729) & tubesideOutletConductUnitsLbl.Text & _
                        StringTable.qa(-1645754662) & tubesideInletSpecHeatTxt.Text & StringTable.qa(-1645759249) & tubesideInletSpecHeatUnitsLbl.Text & StringTable.qa(-1645757445) & tubesideOutletSpecHeatTxt.Text & StringTable.qa(-1645772729) & tubesideOutletSpecHeatUnitsLbl.Text & _
                        StringTable.qa(-1645754627) & tubesideInletFluidViscTxt.Text & StringTable.qa(-1645759249) & tubesideInletFluidViscUnitsLbl.Text & StringTable.qa(-1645757445) & tubesideOutletFluidViscTxt.Text & StringTable.qa(-1645772729) & tubesideOutletFluidViscUnitsLbl.Text & _
                        StringTable.qa(-1645754608) & fluidViscWallInletTxt.Text & StringTable.qa(-1645759249) & fluidViscWallInletUnitsLbl.Text & StringTable.qa(-1645757445) & fluidViscWallOutletTxt.Text & StringTable.qa(-1645772729) & fluidViscWallOutletUnitsLbl.Text & _
                        StringTable.qa(-1645754569)
        ' The stored fields are scaled before use. Bore and viscosities are divided by 1000 and
        ' specific heats multiplied by 1000. OD 25.4 with wall 1.65 gives a bore of 0.0221, and a
        ' specific heat of 4.18 becomes 4180.
        Dim meanDensity, tubeBore, inletViscosity, outletViscosity, inletWallViscosity As Single
        ' A plain average: densities 998 and 990 give 994.
        meanDensity = (DensityInlet + DensityOutlet) / 2
        tubeBore = (TubeOD - 2 * WallThickness) / 1000
        inletViscosity = FluidViscosityInlet / 1000
        outletViscosity = FluidViscosityOutlet / 1000
        inletWallViscosity = FluidViscoWallInlet / 1000
        Dim outletWallViscosity As Single = FluidViscoWallOutlet / 1000
        Dim inletSpecificHeat, outletSpecificHeat, meanSpecificHeat As Single
        inletSpecificHeat = SpecificHeatInlet * 1000
        outletSpecificHeat = SpecificHeatOutlet * 1000
        meanSpecificHeat = (inletSpecificHeat + outletSpecificHeat) / 2
        Dim inletConductivity, outletConductivity As Single

        inletConductivity = ConductivityInlet
        outletConductivity = ConductivityOutlet
        Dim meanConductivity As Single = (ConductivityInlet + ConductivityOutlet) / 2
        ' The mean temperature feeds the third, mean-condition column. meanViscosity and
        ' meanWallViscosity are the bulk and wall viscosities derived for that temperature.
        Dim meanTemperature As Single = (InletTempTubeside + OutletTempTubeside) / 2
        Dim meanViscosity As Single = Utilities.CalculateLogRatio(inletViscosity, outletViscosity, InletTempTubeside, OutletTempTubeside, meanTemperature)
        Dim meanWallViscosity As Single = Utilities.CalculateLogRatio(inletWallViscosity, outletWallViscosity, InletTempTubeside, OutletTempTubeside, meanTemperature)
        Dim inletReynolds, outletReynolds, meanReynolds, inletPrandtl, outletPrandtl, meanPrandtl As Single

        ' Each value is computed twice: once to be rounded and once to let GetDecimalPlaceCode
        ' pick the number of decimals. That code must fall in 0 to 15, the range Math.Round
        ' accepts. The three Reynolds columns share flow, bore, tube count and passes and differ
        ' only in viscosity.
        inletReynolds = CDbl(Math.Round(Utilities.CalculateReynoldsNumber(inletViscosity, TotalFlowRate, tubeBore, TotalTubesBundle, NumTubePassesBundle), Utilities.GetDecimalPlaceCode(Utilities.CalculateReynoldsNumber(inletViscosity, TotalFlowRate, tubeBore, TotalTubesBundle, NumTubePassesBundle))))
        outletReynolds = CDbl(Math.Round(Utilities.CalculateReynoldsNumber(outletViscosity, TotalFlowRate, tubeBore, TotalTubesBundle, NumTubePassesBundle), Utilities.GetDecimalPlaceCode(Utilities.CalculateReynoldsNumber(outletViscosity, TotalFlowRate, tubeBore, TotalTubesBundle, NumTubePassesBundle))))
        meanReynolds = CDbl(Math.Round(Utilities.CalculateReynoldsNumber(meanViscosity, TotalFlowRate, tubeBore, TotalTubesBundle, NumTubePassesBundle), Utilities.GetDecimalPlaceCode(Utilities.CalculateReynoldsNumber(meanViscosity, TotalFlowRate, tubeBore, TotalTubesBundle, NumTubePassesBundle))))
        ' The Prandtl columns pair each viscosity with the specific heat and conductivity for the
        ' same state, scaled as above.
        inletPrandtl = CDbl(Math.Round(Utilities.CalculateRatio(inletViscosity, inletSpecificHeat, inletConductivity), Utilities.GetDecimalPlaceCode(Utilities.CalculateRatio(inletViscosity, inletSpecificHeat, inletConductivity))))
        outletPrandtl = CDbl(Math.Round(Utilities.CalculateRatio(outletViscosity, outletSpecificHeat, outletConductivity), Utilities.GetDecimalPlaceCode(Utilities.CalculateRatio(outletViscosity, outletSpecificHeat, outletConductivity))))
        meanPrandtl = CDbl(Math.Round(Utilities.CalculateRatio(meanViscosity, meanSpecificHeat, meanConductivity), Utilities.GetDecimalPlaceCode(Utilities.CalculateRatio(meanViscosity, meanSpecificHeat, meanConductivity))))

        Dim inletFrictionFactor, outletFrictionFactor, meanFrictionFactor As Single

        ' The Reynolds numbers passed in here are the rounded values, so rounding carries into the
        ' friction factors. The columns use the inlet, outlet and total stored pressure drops with
        ' the matching density and viscosities.
        inletFrictionFactor = Utilities.CalculateFrictionFactor(_inletPresDrop, tubeBore, DensityInlet, TubeLength, NumTubePassesBundle, inletReynolds, inletViscosity, inletWallViscosity)
        inletFrictionFactor = CDbl(Math.Round(inletFrictionFactor, Utilities.GetDecimalPlaceCode(inletFrictionFactor)))
        outletFrictionFactor = Utilities.CalculateFrictionFactor(_outletPresDrop, tubeBore, DensityOutlet, TubeLength, NumTubePassesBundle, outletReynolds, outletViscosity, outletWallViscosity)
        outletFrictionFactor = CDbl(Math.Round(outletFrictionFactor, Utilities.GetDecimalPlaceCode(outletFrictionFactor)))
        meanFrictionFactor = Utilities.CalculateFrictionFactor(_totalPressureDrop, tubeBore, meanDensity, TubeLength, NumTubePassesBundle, meanReynolds, meanViscosity, meanWallViscosity)
        meanFrictionFactor = CDbl(Math.Round(meanFrictionFactor, Utilities.GetDecimalPlaceCode(meanFrictionFactor)))

        Dim inletHeatTransferFactor, outletHeatTransferFactor, meanHeatTransferFactor As Single

        ' Uses the rounded Prandtl numbers, the stored inlet and outlet coefficients,
        ' TubesideHTChiTRAN for the mean column and HeatingOrCoolingCase.
        inletHeatTransferFactor = Utilities.CalculateFactorByType(_inletCoefficient, tubeBore, ConductivityInlet, inletPrandtl, inletViscosity, inletWallViscosity, HeatingOrCoolingCase)
        inletHeatTransferFactor = CDbl(Math.Round(inletHeatTransferFactor, Utilities.GetDecimalPlaceCode(inletHeatTransferFactor)))
        outletHeatTransferFactor = Utilities.CalculateFactorByType(_outletCoefficient, tubeBore, ConductivityOutlet, outletPrandtl, outletViscosity, outletWallViscosity, HeatingOrCoolingCase)
        outletHeatTransferFactor = CDbl(Math.Round(outletHeatTransferFactor, Utilities.GetDecimalPlaceCode(outletHeatTransferFactor)))
        meanHeatTransferFactor = Utilities.CalculateFactorByType(TubesideHTChiTRAN, tubeBore, meanConductivity, meanPrandtl, meanViscosity, meanWallViscosity, HeatingOrCoolingCase)
        meanHeatTransferFactor = CDbl(Math.Round(meanHeatTransferFactor, Utilities.GetDecimalPlaceCode(meanHeatTransferFactor)))

        ' Starts the three-column table of inlet, outlet and mean values.
        rptTextUnits = rptTextUnits & _
        StringTable.qa(-1645754589)
        rptTextUnits = rptTextUnits & StringTable.qa(-1645754556) & inletReynolds & StringTable.qa(-1645759219) & outletReynolds
        rptTextUnits = rptTextUnits & StringTable.qa(-1645759219) & meanReynolds & StringTable.qa(-1645761735)
        rptTextUnits = rptTextUnits & StringTable.qa(-1645754467) & inletPrandtl & StringTable.qa(-1645759219) & outletPrandtl
        rptTextUnits = rptTextUnits & StringTable.qa(-1645759219) & meanPrandtl & StringTable.qa(-1645761735)
        ' This row prints the form's stored _inletReynolds, _outletReynolds and _meanReynolds
        ' fields, not the locals computed above.
        rptTextUnits = rptTextUnits & StringTable.qa(-1645754442) & _inletReynolds & StringTable.qa(-1645759219) & _outletReynolds & StringTable.qa(-1645759219) & _meanReynolds & StringTable.qa(-1645761735)
        ' Stored pressures are converted from the symbol looked up for the stored value into the
        ' unit selected in PressureDropCalcUnitsLbl. The HTC rows below do the same with TubesideHTCCalcUnitsLbl.
        rptTextUnits = rptTextUnits & StringTable.qa(-1645754429) & UnitConversion.ConvertUnitValueByNames(UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.Pressure, StringTable.qa(-1645763389)), PressureDropCalcUnitsLbl.Text, _inletPresDrop, UnitConversion.UnitKind.Pressure)
        rptTextUnits = rptTextUnits & StringTable.qa(-1645759219) & UnitConversion.ConvertUnitValueByNames(UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.Pressure, StringTable.qa(-1645763389)), PressureDropCalcUnitsLbl.Text, _outletPresDrop, UnitConversion.UnitKind.Pressure)
        rptTextUnits = rptTextUnits & StringTable.qa(-1645759219) & UnitConversion.ConvertUnitValueByNames(UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.Pressure, StringTable.qa(-1645763389)), PressureDropCalcUnitsLbl.Text, _totalPressureDrop, UnitConversion.UnitKind.Pressure)
        ' The unit label follows the three converted pressure values, so a single label serves all
        ' three columns.
        rptTextUnits = rptTextUnits & StringTable.qa(-1645772729) & PressureDropCalcUnitsLbl.Text & StringTable.qa(-1645755370)
        rptTextUnits = rptTextUnits & StringTable.qa(-1645755392) & UnitConversion.ConvertUnitValueByNames(UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.HeatTransferCoefficient, StringTable.qa(-1645763389)), TubesideHTCCalcUnitsLbl.Text, _inletCoefficient, UnitConversion.UnitKind.HeatTransferCoefficient)
        rptTextUnits = rptTextUnits & StringTable.qa(-1645759219) & UnitConversion.ConvertUnitValueByNames(UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.HeatTransferCoefficient, StringTable.qa(-1645763389)), TubesideHTCCalcUnitsLbl.Text, _outletCoefficient, UnitConversion.UnitKind.HeatTransferCoefficient)
        rptTextUnits = rptTextUnits & StringTable.qa(-1645759219) & UnitConversion.ConvertUnitValueByNames(UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.HeatTransferCoefficient, StringTable.qa(-1645763389)), TubesideHTCCalcUnitsLbl.Text, TubesideHTChiTRAN, UnitConversion.UnitKind.HeatTransferCoefficient)
        rptTextUnits = rptTextUnits & StringTable.qa(-1645772729) & TubesideHTCCalcUnitsLbl.Text & StringTable.qa(-1645755370)
        ' Friction and heat transfer factor rows show the rounded locals computed above.
        rptTextUnits = rptTextUnits & StringTable.qa(-1645755298) & inletFrictionFactor & StringTable.qa(-1645759219) & outletFrictionFactor & StringTable.qa(-1645759219) & meanFrictionFactor & StringTable.qa(-1645761735)
        rptTextUnits = rptTextUnits & StringTable.qa(-1645755288) & inletHeatTransferFactor & StringTable.qa(-1645759219) & outletHeatTransferFactor & StringTable.qa(-1645759219) & meanHeatTransferFactor & StringTable.qa(-1645754755)
        rptTextUnits = rptTextUnits & StringTable.qa(-1645755262)
        rptTextUnits = rptTextUnits & StringTable.qa(-1645755107)

        'part two report
        Dim rptScriptHTC, rptText As String
        ' The status text comes from _errorCode. The part number is printed with its separators
        ' removed.
        rptScriptHTC = GetStatusText(_errorCode) & StringTable.qa(-1645754755)
        rptScriptHTC = rptScriptHTC & StringTable.qa(-1645755102) & Utilities.RemoveSeparators(HitranPartNum) & StringTable.qa(-1645755063)

        ' Only authorisation level 1 gets the property table, which is computed for every level.
        ' Other levels get the heading and status part only.
        If My.Forms.mainform.My_DLLAuthorisationLevel = 1 Then
            rptText = rptHeading & rptTextUnits & rptScriptHTC
        Else
            rptText = rptHeading & rptScriptHTC
        End If

        e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

        With PrintDocument1

            ' Margins and paper size come from the settings PrintReport copied in, not from the
            ' event's MarginBounds.
            Dim pageMargins As Printing.Margins = .DefaultPageSettings.Margins
            Dim leftMargin As Integer = pageMargins.Left
            Dim rightMargin As Integer = pageMargins.Right
            Dim topMargin As Integer = pageMargins.Top
            Dim bottomMargin As Integer = pageMargins.Bottom

            Dim pageSize As Printing.PaperSize = .DefaultPageSettings.PaperSize
            ' Letter paper, 850 by 1100 hundredths of an inch, with 100 on each side gives a 650
            ' by 900 frame at (100, 100).
            Dim contentWidth As Integer = pageSize.Width - leftMargin - rightMargin
            Dim contentHeight As Integer = pageSize.Height - topMargin - bottomMargin
            Dim contentRect As New Rectangle(leftMargin, topMargin, contentWidth, contentHeight)

            With e.Graphics
                .DrawRectangle(Pens.Black, contentRect)
                ' Logos are placed 10 units below the frame's top, one 10 units inside its left
                ' edge and one 100 units inside its right edge.
                .DrawImage(CalcformResources.GetReportLeftLogo(), New Point(leftMargin + 10, topMargin + 10))
                ' The right logo starts 100 units left of the frame's right edge: 100 + 650 - 100
                ' puts it at x 650.
                .DrawImage(CalcformResources.GetReportRightLogo(), New Point(leftMargin + contentWidth - 100, topMargin + 10))
                ' The title's x position is fixed at 275 and does not follow the left margin.
                .DrawString(StringTable.qa(-1645754999), printFontBold, Brushes.DarkBlue, New Point(275, topMargin + 25))
                ' A rule 70 units below the frame top separates the logos and title from the body,
                ' which starts 10 units lower.
                .DrawLine(Pens.Black, leftMargin, topMargin + 70, contentWidth + leftMargin, topMargin + 70)

                ' Drawing at a point does not wrap text. Lines break only at breaks inside
                ' rptText, and text beyond the page is cut off.
                .DrawString(rptText, printFont, Brushes.Black, CSng(leftMargin), CSng(topMargin + 80))
            End With


        End With
        ' The fonts are created on each call, so they are disposed here.
        printFont.Dispose()
        printFontBold.Dispose()
        PrintDocument1.Dispose()

    End Sub


End Class
