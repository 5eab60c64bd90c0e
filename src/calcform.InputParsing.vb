' Turns text typed into the form's input boxes into numeric values held in the form's properties,
' and records the state of two wall options. ParseInputValues reads the changed control's name and
' picks the target property. It then converts the text from the unit shown in that field's unit
' label through UnitConversion. Text that is not numeric stores 0, and an exception shows an error
' dialog instead of stopping the program. No parsing happens while _awaitingOperand is True. The
' option handler copies both wall check states into properties, sets _inputChanged and then calls
' PerformValidation.
Imports System
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms


Partial Public Class calcform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to True by the wall-option handler just before PerformValidation runs, so that anything
    ''' reading it can tell the inputs were edited.
    ''' </summary>
    Private _inputChanged As Boolean

#Region "Input Data Validation"

    ''' <summary>
    ''' Handles a change in any input box. The argument is late-bound, so Name and Text are
    ''' looked up at run time, and a control without them raises an exception that the Catch below
    ''' reports.
    ''' </summary>
    Private Sub ParseInputValues(ByVal e As Object)
        ' While _awaitingOperand is True, the whole method does nothing, so no property is updated
        ' and no error dialog appears for that edit.
        If _awaitingOperand = False Then
            ' The Try covers the late-bound Name and Text lookups, CSng and every UnitConversion
            ' call, so a failure in any of them reaches the single message box below.
            Try
                ' A control whose name matches no Case falls through the Select silently, and
                ' every stored property keeps its previous value.
                Select Case e.Name
                    Case "MaterialsTubeodInput"
                        ' IsNumeric decides between converting and storing 0. An empty box or text
                        ' such as "abc" fails the test and stores 0 rather than raising an error.
                        ' Whether "1,000" passes depends on the current culture's group separator.
                        If IsNumeric(e.Text) Then
                            ' The unit is read from the label's current Text on every edit.
                            ' Changing the label text therefore changes how later entries are
                            ' interpreted, but a value already stored is not reconverted. CSng can
                            ' still throw after IsNumeric succeeds: "1e40" passes IsNumeric, but
                            ' it is larger than a Single can hold, so CSng raises an overflow that
                            ' the Catch reports.
                            Me.TubeOD = UnitConversion.ConvertUnitValueFromName(Me.TubeODUnitsLbl.Text, UnitConversion.UnitCode.ShortLength, CSng(e.Text), UnitConversion.UnitKind.ShortLength)
                        Else
                            ' Storing 0 instead of leaving the old value means that clearing a box
                            ' also clears the stored outer diameter.
                            Me.TubeOD = 0
                        End If
                    Case "MaterialsGaugeInput"
                        If IsNumeric(e.Text) Then
                            Me.WallThickness = UnitConversion.ConvertUnitValueFromName(Me.wallThicknessUnitsLbl.Text, UnitConversion.UnitCode.ShortLength, CSng(e.Text), UnitConversion.UnitKind.ShortLength)
                        Else
                            Me.WallThickness = 0
                        End If
                    ' Tube length uses the LongLength code and kind, while outer diameter and wall
                    ' thickness use ShortLength. Their labels are therefore resolved against
                    ' different unit lists.
                    Case "MaterialsTubelengthInput"
                        If IsNumeric(e.Text) Then
                            Me.TubeLength = UnitConversion.ConvertUnitValueFromName(Me.TubeLengthUnitsLbl.Text, UnitConversion.UnitCode.LongLength, CSng(e.Text), UnitConversion.UnitKind.LongLength)
                        Else
                            Me.TubeLength = 0
                        End If
                    ' The UnitCode here is Flow but the UnitKind is Massflow, so these two
                    ' arguments need not share a name.
                    Case "VolumeMassInput"
                        If IsNumeric(e.Text) Then
                            Me.TotalFlowRate = UnitConversion.ConvertUnitValueFromName(Me.totalFlowRateUnitsLbl.Text, UnitConversion.UnitCode.Flow, CSng(e.Text), UnitConversion.UnitKind.Massflow)
                        Else
                            Me.TotalFlowRate = 0
                        End If
                    ' Tube-side and shell-side coefficients both use the HTC code with the
                    ' HeatTransferCoefficient kind, each read against its own unit label.
                    Case "TubesideHTCInput"
                        If IsNumeric(e.Text) Then
                            Me.TubesideHTC = UnitConversion.ConvertUnitValueFromName(Me.tubesideHTCUnitsLbl.Text, UnitConversion.UnitCode.HTC, CSng(e.Text), UnitConversion.UnitKind.HeatTransferCoefficient)
                        Else
                            Me.TubesideHTC = 0
                        End If
                    Case "ShellsideHTCInput"
                        If IsNumeric(e.Text) Then
                            Me.ShellsideHTC = UnitConversion.ConvertUnitValueFromName(Me.shellsideHTCUnitsLbl.Text, UnitConversion.UnitCode.HTC, CSng(e.Text), UnitConversion.UnitKind.HeatTransferCoefficient)
                        Else
                            Me.ShellsideHTC = 0
                        End If
                    Case "MaterialsFoulingfactorInput"
                        If IsNumeric(e.Text) Then
                            Me.InletTempTubeside = UnitConversion.ConvertUnitValueFromName(Me.inletTempUnitsLbl.Text, UnitConversion.UnitCode.Temp, CSng(e.Text), UnitConversion.UnitKind.Temperature)
                        Else
                            Me.InletTempTubeside = 0
                        End If
                    ' Each temperature box goes through the Temp code and Temperature kind, so its
                    ' stored value depends on which temperature unit its label names.
                    Case "InletWallTempInput"
                        If IsNumeric(e.Text) Then
                            Me.InletWallTemp = UnitConversion.ConvertUnitValueFromName(Me.inletWallTempUnitsLbl.Text, UnitConversion.UnitCode.Temp, CSng(e.Text), UnitConversion.UnitKind.Temperature)
                        Else
                            Me.InletWallTemp = 0
                        End If
                    Case "InletTempShellsideInput"
                        If IsNumeric(e.Text) Then
                            Me.InletTempShellside = UnitConversion.ConvertUnitValueFromName(Me.inletTempShellUnitsLbl.Text, UnitConversion.UnitCode.Temp, CSng(e.Text), UnitConversion.UnitKind.Temperature)
                        Else
                            Me.InletTempShellside = 0
                        End If
                    Case "OutletTempTubesideInput"
                        If IsNumeric(e.Text) Then
                            Me.OutletTempTubeside = UnitConversion.ConvertUnitValueFromName(Me.outletTempUnitsLbl.Text, UnitConversion.UnitCode.Temp, CSng(e.Text), UnitConversion.UnitKind.Temperature)
                        Else
                            Me.OutletTempTubeside = 0
                        End If
                    Case "OutletTempWallInput"
                        If IsNumeric(e.Text) Then
                            Me.OutletTempWall = UnitConversion.ConvertUnitValueFromName(Me.outletWallTempUnitsLbl.Text, UnitConversion.UnitCode.Temp, CSng(e.Text), UnitConversion.UnitKind.Temperature)
                        Else
                            Me.OutletTempWall = 0
                        End If
                    Case "OutletTempShellsideInput"
                        If IsNumeric(e.Text) Then
                            Me.OutletTempShellside = UnitConversion.ConvertUnitValueFromName(Me.outletTempShellUnitsLbl.Text, UnitConversion.UnitCode.Temp, CSng(e.Text), UnitConversion.UnitKind.Temperature)
                        Else
                            Me.OutletTempShellside = 0
                        End If
                    ' Both pressure drop boxes are converted with the Pressure code and kind,
                    ' using their own labels.
                    Case "TubesidePresDropInput"
                        If IsNumeric(e.Text) Then
                            Me.AllowTubesidePresDrop = UnitConversion.ConvertUnitValueFromName(Me.allowedPresDropTubesideUnitsLbl.Text, UnitConversion.UnitCode.Pressure, CSng(e.Text), UnitConversion.UnitKind.Pressure)
                        Else
                            Me.AllowTubesidePresDrop = 0
                        End If
                    Case "NozzlePresDropInput"
                        If IsNumeric(e.Text) Then
                            Me.NozzlePresDrop = UnitConversion.ConvertUnitValueFromName(Me.nozzlePresDropTubesideUnitsLbl.Text, UnitConversion.UnitCode.Pressure, CSng(e.Text), UnitConversion.UnitKind.Pressure)
                        Else
                            Me.NozzlePresDrop = 0
                        End If
                    ' Each inlet/outlet property pair from here through the wall viscosities uses
                    ' two separate labels. The inlet and outlet values can therefore be typed in
                    ' different units of the same kind.
                    Case "DensityInletInput"
                        If IsNumeric(e.Text) Then
                            Me.DensityInlet = UnitConversion.ConvertUnitValueFromName(Me.tubesideInletDensityUnitsLbl.Text, UnitConversion.UnitCode.Density, CSng(e.Text), UnitConversion.UnitKind.Density)
                        Else
                            Me.DensityInlet = 0
                        End If
                    Case "DensityOutletInput"
                        If IsNumeric(e.Text) Then
                            Me.DensityOutlet = UnitConversion.ConvertUnitValueFromName(Me.tubesideOutletDensityUnitsLbl.Text, UnitConversion.UnitCode.Density, CSng(e.Text), UnitConversion.UnitKind.Density)
                        Else
                            Me.DensityOutlet = 0
                        End If
                    Case "ConductivityInletInput"
                        If IsNumeric(e.Text) Then
                            Me.ConductivityInlet = UnitConversion.ConvertUnitValueFromName(Me.tubesideInletConductUnitsLbl.Text, UnitConversion.UnitCode.Conductivity, CSng(e.Text), UnitConversion.UnitKind.Conductivity)
                        Else
                            Me.ConductivityInlet = 0
                        End If
                    Case "ConductivityOutletInput"
                        If IsNumeric(e.Text) Then
                            Me.ConductivityOutlet = UnitConversion.ConvertUnitValueFromName(Me.tubesideOutletConductUnitsLbl.Text, UnitConversion.UnitCode.Conductivity, CSng(e.Text), UnitConversion.UnitKind.Conductivity)
                        Else
                            Me.ConductivityOutlet = 0
                        End If
                    Case "SpecificHeatInletInput"
                        If IsNumeric(e.Text) Then
                            Me.SpecificHeatInlet = UnitConversion.ConvertUnitValueFromName(Me.tubesideInletSpecHeatUnitsLbl.Text, UnitConversion.UnitCode.SpecificHeat, CSng(e.Text), UnitConversion.UnitKind.SpecificHeat)
                        Else
                            Me.SpecificHeatInlet = 0
                        End If
                    Case "SpecificHeatOutletInput"
                        If IsNumeric(e.Text) Then
                            Me.SpecificHeatOutlet = UnitConversion.ConvertUnitValueFromName(Me.tubesideOutletSpecHeatUnitsLbl.Text, UnitConversion.UnitCode.SpecificHeat, CSng(e.Text), UnitConversion.UnitKind.SpecificHeat)
                        Else
                            Me.SpecificHeatOutlet = 0
                        End If
                    Case "FluidViscosityInletInput"
                        If IsNumeric(e.Text) Then
                            Me.FluidViscosityInlet = UnitConversion.ConvertUnitValueFromName(Me.tubesideInletFluidViscUnitsLbl.Text, UnitConversion.UnitCode.DynamicViscosity, CSng(e.Text), UnitConversion.UnitKind.DynamicViscosity)
                        Else
                            Me.FluidViscosityInlet = 0
                        End If
                    Case "FluidViscosityOutletInput"
                        If IsNumeric(e.Text) Then
                            Me.FluidViscosityOutlet = UnitConversion.ConvertUnitValueFromName(Me.tubesideOutletFluidViscUnitsLbl.Text, UnitConversion.UnitCode.DynamicViscosity, CSng(e.Text), UnitConversion.UnitKind.DynamicViscosity)
                        Else
                            Me.FluidViscosityOutlet = 0
                        End If
                    Case "FluidViscoWallInletInput"
                        If IsNumeric(e.Text) Then
                            Me.FluidViscoWallInlet = UnitConversion.ConvertUnitValueFromName(Me.fluidViscWallInletUnitsLbl.Text, UnitConversion.UnitCode.DynamicViscosity, CSng(e.Text), UnitConversion.UnitKind.DynamicViscosity)
                        Else
                            Me.FluidViscoWallInlet = 0
                        End If
                    Case "FluidViscoWallOutletInput"
                        If IsNumeric(e.Text) Then
                            Me.FluidViscoWallOutlet = UnitConversion.ConvertUnitValueFromName(Me.fluidViscWallOutletUnitsLbl.Text, UnitConversion.UnitCode.DynamicViscosity, CSng(e.Text), UnitConversion.UnitKind.DynamicViscosity)
                        Else
                            Me.FluidViscoWallOutlet = 0
                        End If
                    ' The calculated tube-side coefficient and the cross-flow pressure drop read
                    ' the TubesideHTCCalcUnitsLbl and PressureDropCalcUnitsLbl labels. These are
                    ' different from the labels used for the allowed and design inputs above.
                    Case "TubesideHTChiTRANInput"
                        If IsNumeric(e.Text) Then
                            Me.TubesideHTChiTRAN = UnitConversion.ConvertUnitValueFromName(Me.TubesideHTCCalcUnitsLbl.Text, UnitConversion.UnitCode.HTC, CSng(e.Text), UnitConversion.UnitKind.HeatTransferCoefficient)
                        Else
                            Me.TubesideHTChiTRAN = 0
                        End If
                    Case "CrossFlowPresDropInput"
                        If IsNumeric(e.Text) Then
                            Me.TotalPresDrophiTRAN = UnitConversion.ConvertUnitValueFromName(Me.PressureDropCalcUnitsLbl.Text, UnitConversion.UnitCode.Pressure, CSng(e.Text), UnitConversion.UnitKind.Pressure)
                        Else
                            Me.TotalPresDrophiTRAN = 0
                        End If
                    ' Fouling resistance is the only entry converted with the Fouling code and
                    ' kind.
                    Case "FoulingResistanceTubeInput"
                        If IsNumeric(e.Text) Then
                            Me.FoulingResistTube = UnitConversion.ConvertUnitValueFromName(Me.foulingResistanceUnitsLbl.Text, UnitConversion.UnitCode.Fouling, CSng(e.Text), UnitConversion.UnitKind.Fouling)
                        Else
                            Me.FoulingResistTube = 0
                        End If

                End Select
            Catch BugHolder As Exception
                ' The exception's own message is joined into the dialog text. After OK is clicked
                ' the method returns, and whatever was assigned before the failure stays in place.
                MessageBox.Show("You have entered incorrect data." & BugHolder.Message & "Please try again and enter only numeric values into the spaces provided.", "Incorrect data entry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Only wallTempProgSetOpt and wallViscoUserSetOpt raise this handler, but it reads
    ''' wallTempProgSetOpt and wallViscoProgSetOpt. Both properties are refreshed whichever of the
    ''' two handled controls changed.
    ''' </summary>
    Private Sub OnOptionCheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles wallTempProgSetOpt.CheckedChanged, wallViscoUserSetOpt.CheckedChanged
        ' The properties copy the current Checked states instead of toggling, so repeated events
        ' leave them matching the controls.
        Me.ProcessOptWalltempProgramSet = wallTempProgSetOpt.Checked
        Me.PropOptWallViscoProgramset = wallViscoProgSetOpt.Checked
        ' The flag is set before PerformValidation so that the validation call sees the input
        ' marked as changed.
        Me._inputChanged = True
        ' Validation runs on every CheckedChanged event from either handled control, including
        ' when a control is unchecked.
        PerformValidation()
    End Sub

#End Region


End Class
