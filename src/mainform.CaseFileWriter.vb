' Writes the case open in the active calculation window to an indented UTF-8 XML file.
' SaveCalcReport first makes the active window store its unit fields. It then writes one Case root
' holding Case_Identification, Case_Requirements, Initial_Selection, Physical_Props and
' Process_Options, in that order. Most values come from the calcform passed in as cf. The part
' number, the process option selection and the wall-temperature flags come from the active MDI
' child, and two spec texts come from labels on this form. Any exception is reported in a message
' box, and the partly written file is closed.
Imports System.Xml
Partial Public Class mainform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' saves xml file of current case 
    ''' </summary>
    Private Sub SaveCalcReport(ByVal filename As String, ByVal cf As calcform)
        ' writer is declared outside Try and starts as Nothing, so the Catch block can tell
        ' whether a file was ever opened.
        Dim writer As XmlTextWriter = Nothing
        Try

            ' The active MDI child is converted implicitly to calcform. A child of another form
            ' type raises an InvalidCastException here, which reaches the Catch block before any
            ' file exists.
            Dim ActiveCalc As calcform = Me.ActiveMdiChild

            ' With no active child the method returns without a message, and no file is created
            ' even when cf is set.
            If ActiveCalc Is Nothing Then Exit Sub

            ' This runs before the writer is created, so a failure here leaves no file on disk and
            ' leaves writer as Nothing.
            ActiveCalc.StoreAllUnitFields()   ''Store all unit fields 

            'Start XML file 

            writer = New XmlTextWriter(filename, System.Text.Encoding.UTF8)
            ' Indentation only adds whitespace between elements; with four spaces per level, each
            ' nesting step is four columns deeper.
            writer.Formatting = Formatting.Indented
            writer.Indentation = 4

            ' True writes standalone="yes" in the XML declaration. This must be the first write,
            ' before the Case root is opened.
            writer.WriteStartDocument(True)
            writer.WriteStartElement("Case")

            ' The same application version string is written again below as Program_Version.
            writer.WriteAttributeString("Version", My.Application.Info.Version.ToString)

            writer.WriteStartElement("Case_Identification")
            ' Each writeelement call takes the writer, the element name, the value and a units
            ' string, which is String.Empty for fields without a unit. The element names, spelling
            ' included, define the saved file's format.
            writeelement(writer, "Case_Description", cf.CaseDescription, String.Empty)
            writeelement(writer, "Program_Version", My.Application.Info.Version.ToString, String.Empty)
            writeelement(writer, "Fluid_Name", cf.FluidName, String.Empty)
            writeelement(writer, "Case_or_Applicaiton", cf.AppNameOutput, String.Empty)
            writeelement(writer, "Unit_Type", cf.UnitType, String.Empty)
            writeelement(writer, "Job_Run_No", cf.JobRunNumber, String.Empty)
            writeelement(writer, "Job_Plan_No", cf.JobRunNumber, String.Empty)
            writeelement(writer, "Item_No", cf.ItemNumber, String.Empty)
            writeelement(writer, "Remarks", cf.RemarksSpec, String.Empty)
            writeelement(writer, "Bundle_Type", cf.BundleType, String.Empty)
            ' Replace removes every occurrence of the standard spec prefix text from the label. A
            ' label reading that prefix followed by ABC is saved as ABC, and a label without the
            ' prefix is saved unchanged.
            writeelement(writer, "Spec_Title", Replace(CustNameLbl.Text, SpecificationTexts.StandardSpecNumText, String.Empty), String.Empty)
            ' Unlike most fields here, the part number is read from ActiveCalc rather than cf.
            writeelement(writer, "Part_Number", ActiveCalc.HitranPartNum, String.Empty)
            writeelement(writer, "Tube_Spec", Replace(CustNumberLbl.Text, SpecificationTexts.StandardTubeSpecText, String.Empty), String.Empty)
            writeelement(writer, "Material_Required", cf.MaterialRequired, String.Empty)
            writer.WriteEndElement()    ' end Case_Identification

            writer.WriteStartElement("Case_Requirements")
            writeelement(writer, "Flowing_Thru_First", cf.FlowDirectionFirstPass, String.Empty)

            ' CStr formats numbers with the current culture, so under a comma-decimal culture 1.5
            ' becomes "1,5". Each numeric value is therefore passed through
            ' Utilities.NormalizeDecimalSeparator before it is written.
            writeelement(writer, "Total_Flow_Rate", Utilities.NormalizeDecimalSeparator(CStr(cf.TotalFlowRate)), cf.TotalFlowRate_Units)
            writeelement(writer, "Tubeside_DP_Plain_Tube_Switch", Utilities.NormalizeDecimalSeparator(CStr(cf.PDTotaltubePlainImported)), String.Empty)
            writeelement(writer, "Allowable_Tubeside_Press_Drop", Utilities.NormalizeDecimalSeparator(CStr(cf.AllowTubesidePresDrop)), cf.AllowTubesidePresDrop_Units)
            writeelement(writer, "Nozzle_Press_Drop", Utilities.NormalizeDecimalSeparator(CStr(cf.NozzlePresDrop)), cf.NozzlePresDrop_Units)
            ' Temperatures is a child of Case_Requirements. Its end tag must be written before the
            ' next Case_Requirements field, so that field stays at the outer level.
            writer.WriteStartElement("Temperatures")
            writeelement(writer, "Inlet_Temp_Shellside", Utilities.NormalizeDecimalSeparator(CStr(cf.InletTempShellside)), cf.InletTempShellside_Units)
            writeelement(writer, "Outlet_Temp_Shellside", Utilities.NormalizeDecimalSeparator(CStr(cf.OutletTempShellside)), cf.OutletTempShellside_Units)
            writeelement(writer, "Inlet_Temp_Tubeside", Utilities.NormalizeDecimalSeparator(CStr(cf.InletTempTubeside)), cf.InletTempTubeside_Units)
            writeelement(writer, "Outlet_Temp_Tubeside", Utilities.NormalizeDecimalSeparator(CStr(cf.OutletTempTubeside)), cf.OutletTempTubeside_Units)
            writeelement(writer, "Inlet_Tube_Wall_Temp", Utilities.NormalizeDecimalSeparator(CStr(cf.InletWallTemp)), cf.InletWallTemp_Units)
            writeelement(writer, "Outlet_Tube_Wall_Temp", Utilities.NormalizeDecimalSeparator(CStr(cf.OutletTempWall)), cf.OutletTempWall_Units)
            writer.WriteEndElement() 'end temps

            writeelement(writer, "Shellside_Flow_Direction", cf.ShellsideFlowDirection, String.Empty)
            writer.WriteStartElement("Calulated_HTC_Coefficients")
            writeelement(writer, "Shellside_HTC", Utilities.NormalizeDecimalSeparator(CStr(cf.ShellsideHTC)), cf.ShellsideHTC_Units)
            writeelement(writer, "Tubeside_HTC", Utilities.NormalizeDecimalSeparator(CStr(cf.TubesideHTC)), cf.TubesideHTC_Units)
            writer.WriteEndElement() 'end calc HTCs
            writer.WriteStartElement("Fouling_Factors")
            writeelement(writer, "Fouling_Resist_shell", Utilities.NormalizeDecimalSeparator(CStr(cf.FoulingResistShell)), String.Empty)
            writeelement(writer, "Fouling_Resist_tube", Utilities.NormalizeDecimalSeparator(CStr(cf.FoulingResistTube)), cf.FoulingResistTube_Units)
            writer.WriteEndElement() 'end fouling factors
            writeelement(writer, "Fouling_Tendency", cf.FoulingTendency, String.Empty)
            writeelement(writer, "Fouling_Type", cf.FoulingType, String.Empty)
            writeelement(writer, "Tube_Wall_Resistance", Utilities.NormalizeDecimalSeparator(CStr(cf.TubeWallResistance)), String.Empty)
            writer.WriteStartElement("MTD_Viscos_Terms")
            writeelement(writer, "MTD_Tubeside_inlet_terms", Utilities.NormalizeDecimalSeparator(CStr(cf.TubesideMeanTempInlet)), String.Empty)
            writeelement(writer, "MTD_Tubeside_Outlet_terms", Utilities.NormalizeDecimalSeparator(CStr(cf.TubesideMeanTempOutlet)), String.Empty)
            writer.WriteEndElement()    'end viscos terms
            ' WriteEndElement always closes the innermost open element, so every WriteStartElement
            ' needs a matching end in reverse order. This one closes Case_Requirements.
            writer.WriteEndElement()    'end case requirments

            writer.WriteStartElement("Initial_Selection")
            ' This is fixed text, written the same way for every case.
            writeelement(writer, "Unit_type_selection", "Tube_Wall_Viscosity_At_Wall", String.Empty)
            writer.WriteStartElement("Orientaion_of_Shells")
            writeelement(writer, "No_of_Shells_in_parallel", Utilities.NormalizeDecimalSeparator(CStr(cf.NumShellsParallel)), String.Empty)
            writeelement(writer, "No_of_Shells_in_series", Utilities.NormalizeDecimalSeparator(CStr(cf.NumShellsSeries)), String.Empty)
            writer.WriteEndElement()    'end orien of shells
            writeelement(writer, "No_of_tube_passes_in_bundle", Utilities.NormalizeDecimalSeparator(CStr(cf.NumTubePassesBundle)), String.Empty)
            writeelement(writer, "Tube_Tolerance", Utilities.NormalizeDecimalSeparator(CStr(cf.TubeOD)), cf.TubeOD_Units)
            writeelement(writer, "Tube_Wall_Thick", Utilities.NormalizeDecimalSeparator(CStr(cf.WallThickness)), cf.WallThickness_Units)
            writeelement(writer, "Tube_Pitch", Utilities.NormalizeDecimalSeparator(CStr(cf.TubePitch)), String.Empty)
            writeelement(writer, "Total_Tubes_in_bundle", Utilities.NormalizeDecimalSeparator(CStr(cf.TotalTubesBundle)), String.Empty)
            writeelement(writer, "Tube_OA_Length", Utilities.NormalizeDecimalSeparator(CStr(cf.TubeLength)), cf.TubeLength_Units)
            writeelement(writer, "Area_Ration_of_Fin_to_Bare_Tube", Utilities.NormalizeDecimalSeparator(CStr(cf.AreaRatioFinBare)), String.Empty)
            writeelement(writer, "Fin_Effeciency", Utilities.NormalizeDecimalSeparator(CStr(cf.FinEfficiency)), String.Empty)
            writeelement(writer, "Uabsorbed_Unfinned_Length", Utilities.NormalizeDecimalSeparator(CStr(cf.UnheatedUnfinnedLength)), String.Empty)
            writeelement(writer, "No_of_Bundles_in_Bay", Utilities.NormalizeDecimalSeparator(CStr(cf.NoBundlesinBay)), String.Empty)
            writeelement(writer, "No_of_bays_in_parallel", Utilities.NormalizeDecimalSeparator(CStr(cf.NoBaysinParallel)), String.Empty)
            writer.WriteEndElement() ' end initial selection

            writer.WriteStartElement("Physical_Props")
            writer.WriteStartElement("Inlet_Properties")
            writeelement(writer, "Density", Utilities.NormalizeDecimalSeparator(CStr(cf.DensityInlet)), cf.DensityInlet_Units)
            writeelement(writer, "Specific_Heat", Utilities.NormalizeDecimalSeparator(CStr(cf.SpecificHeatInlet)), cf.SpecificHeatInlet_Units)
            writeelement(writer, "Fluid_Viscosity", Utilities.NormalizeDecimalSeparator(CStr(cf.FluidViscosityInlet)), cf.FluidViscosityInlet_Units)
            writeelement(writer, "Conductivity", Utilities.NormalizeDecimalSeparator(CStr(cf.ConductivityInlet)), cf.ConductivityInlet_Units)
            writeelement(writer, "Outlet_Density", Utilities.NormalizeDecimalSeparator(CStr(cf.DensityOutlet)), cf.DensityOutlet_Units)
            writeelement(writer, "Outlet_Specific_Heat", Utilities.NormalizeDecimalSeparator(CStr(cf.SpecificHeatOutlet)), cf.SpecificHeatOutlet_Units)
            writeelement(writer, "Outlet_Fluid_Viscosity", Utilities.NormalizeDecimalSeparator(CStr(cf.FluidViscosityOutlet)), cf.FluidViscosityOutlet_Units)
            writeelement(writer, "Outlet_Conductivity", Utilities.NormalizeDecimalSeparator(CStr(cf.ConductivityOutlet)), cf.ConductivityOutlet_Units)
            writer.WriteEndElement()    'end inlet

            'start wall temp
            writer.WriteStartElement("Temp_at_Wall")
            ' These reuse the element names from MTD_Viscos_Terms but sit under Temp_at_Wall, so a
            ' reader of the file tells them apart only by their parent element.
            writeelement(writer, "MTD_Tubeside_inlet_terms", Utilities.NormalizeDecimalSeparator(CStr(cf.FluidViscoWallInlet)), cf.FluidViscoWallInlet_Units)
            writeelement(writer, "MTD_Tubeside_Outlet_terms", Utilities.NormalizeDecimalSeparator(CStr(cf.FluidViscoWallOutlet)), cf.FluidViscoWallOutlet_Units)
            writer.WriteEndElement()    'end wall temp

            writer.WriteEndElement()     'end phys props

            'write proceess option tab 
            writer.WriteStartElement("Process_Options")
            ' The process option selection comes from ActiveCalc, not cf.
            writeelement(writer, "Process_Option_Selection", ActiveCalc.UnitsPerCalc, String.Empty)
            writer.WriteStartElement("ProcessOptions_Inputs")
            ' The element is opened and closed with nothing in between, so the writer emits it as
            ' an empty element.
            writer.WriteEndElement()    'end ProcessOptions_Inputs
            ' The two child values swap with ProcessOptWalltempProgramSet. When it is True,
            ' Calculated reads Inlet_Wall_Temp_programed and ProgramSet reads
            ' Tube_Wall_Viscosity_At_Wall; when it is False, the two values trade places.
            writer.WriteStartElement("Process_Option_Combinations")
            'program control is Tube_Wall_Viscosity_At_Wall

            If ActiveCalc.ProcessOptWalltempProgramSet = True Then 'then wall temp is prog controlled 
                'which way is prog controled

                writeelement(writer, "Cal_Option_Type_1_Calculated", "Inlet_Wall_Temp_programed", String.Empty)
                writeelement(writer, "Cal_Option_Type_1_ProgramSet", "Tube_Wall_Viscosity_At_Wall", String.Empty)
            Else
                'cal type one is tubewall viscosity and is program set and inlet wall temp is calc
                writeelement(writer, "Cal_Option_Type_1_Calculated", "Tube_Wall_Viscosity_At_Wall", String.Empty)
                writeelement(writer, "Cal_Option_Type_1_ProgramSet", "Inlet_Wall_Temp_programed", String.Empty)
            End If
            writer.WriteEndElement()    'end proc opt combo

            ' This block has the same layout and element names as the first combination block, but
            ' it is driven by PropOptWallViscoProgramset, so the two blocks can hold opposite
            ' values.
            writer.WriteStartElement("Process_Option_Combinations_2")
            If ActiveCalc.PropOptWallViscoProgramset = True Then 'then wall temp is viscositity prog controlled 
                writeelement(writer, "Cal_Option_Type_1_Calculated", "Inlet_Wall_Temp_programed", String.Empty)
                writeelement(writer, "Cal_Option_Type_1_ProgramSet", "Tube_Wall_Viscosity_At_Wall", String.Empty)
            Else
                writeelement(writer, "Cal_Option_Type_1_Calculated", "Tube_Wall_Viscosity_At_Wall", String.Empty)
                writeelement(writer, "Cal_Option_Type_1_ProgramSet", "Inlet_Wall_Temp_programed", String.Empty)
            End If
            writer.WriteEndElement()    'end second proc opt combo

            ' Exactly one control option is written. If wallTempProgSetOpt is not checked, the option is
            ' always the viscosity one.
            If ActiveCalc.wallTempProgSetOpt.Checked = True Then
                writeelement(writer, "Wall_Temp_Calc_Control_OptionType", "Inlet_Wall_Temp_programed", String.Empty)
            Else
                writeelement(writer, "Wall_Temp_Calc_Control_OptionType", "Tube_Wall_Viscosity_At_Wall", String.Empty)
            End If
            ' These two calls close Process_Options and then the Case root.
            writer.WriteEndElement()    'end proc opt
            writer.WriteEndElement()    'end case

            writer.WriteEndDocument()
            ' Close flushes and releases the file before the success message, so the file is
            ' complete when the user is told it was saved.
            writer.Close()

            MessageBox.Show("Current case has been successfully saved to an XML file" & vbNewLine & "", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            writer = Nothing
        Catch ex As Exception
            ' Failures from the cast, the unit store or any write all end up here. The message
            ' shows ex.Message, and the save is not retried.
            MessageBox.Show("Error in save to XML procedure." & ex.Message & vbNewLine & "Press Print Screen button and paste into Word.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The file is released, whatever part of it was written.
            If writer IsNot Nothing Then writer.Close()

        End Try
    End Sub
End Class
