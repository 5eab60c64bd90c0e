' Loads a heat exchanger case from an XML file into a calcform window, checks such a file against
' an XSD schema that sits in the application's base directory, and finds an MDI child window that
' already shows a given file. ImportXmlToCalc reads the file once, from start to end, and writes
' each recognised element into a calcform property. Before each numeric value it calls
' ReadUnitsAttribute, which returns the units text through a ByRef string that every element
' reuses. ValidateXmlFile loads the whole document and uses ThrowOnValidationError to stop at the
' first schema problem.
Imports System.Xml
Imports System.Xml.Schema

Partial Public Class mainform
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills calcform from the file in a single forward pass. Element names it does not recognise,
    ''' and their text, are passed over by the loop. A failure part way through keeps every value
    ''' already written to calcform, shows the exception message and closes the reader.
    ''' </summary>
    Private Sub ImportXmlToCalc(ByVal file As String, ByVal calcform As calcform)
        Dim AttributeText As String
        AttributeText = String.Empty
        Dim reader As XmlTextReader
        reader = New XmlTextReader(file)
        reader.WhitespaceHandling = WhitespaceHandling.None
        ' With no resolver, the reader does not fetch external DTDs or entities that the file
        ' refers to.
        reader.XmlResolver = Nothing
        Try
            ' Each Read moves one node on. Only element nodes are matched by name, so end tags and
            ' text nodes left behind by ReadString fall through to the next Read.
            Do While (Not reader.EOF)
                reader.Read()
                If reader.NodeType = XmlNodeType.Element Then
                    Select Case reader.Name
                        ' ReadString returns the element's text and leaves the reader on its end
                        ' tag, so the loop's next Read moves on to the following element.
                        Case "Case_Description" : calcform.CaseDescription = reader.ReadString()
                        Case "Fluid_Name" : calcform.FluidName = reader.ReadString()
                        Case "Job_Run_No" : calcform.JobRunNumber = reader.ReadString()
                        Case "Job_Plan_No" : calcform.JobRunNumber = reader.ReadString()
                        Case "Item_No" : calcform.ItemNumber = reader.ReadString()
                        Case "Remarks" : calcform.RemarksSpec = reader.ReadString()
                        Case "Bundle_Type" : calcform.BundleType = reader.ReadString()
                        Case "Part_Number" : calcform.HitranPartNum = reader.ReadString()
                        Case "Material_Required" : calcform.MaterialRequired = reader.ReadString()

                        Case "Total_Flow_Rate"
                            ' The units attribute has to be read while the reader is still on the
                            ' start tag, because ReadString moves off it. An element with no
                            ' attributes leaves the current units property as it is.
                            ReadUnitsAttribute(reader, reader.Name, AttributeText)
                            If AttributeText <> String.Empty Then calcform.TotalFlowRate_Units = AttributeText
                            ' The text goes through Utilities.LocalizeDecimalSeparator before
                            ' CSng, which parses with the current culture. Text that cannot be
                            ' parsed throws, which ends the import in the Catch.
                            calcform.TotalFlowRate = CSng(Utilities.LocalizeDecimalSeparator(reader.ReadString()))

                        Case "Allowable_Tubeside_Press_Drop"
                            ReadUnitsAttribute(reader, reader.Name, AttributeText)
                            If AttributeText <> String.Empty Then calcform.AllowTubesidePresDrop_Units = AttributeText
                            calcform.AllowTubesidePresDrop = CSng(Utilities.LocalizeDecimalSeparator(reader.ReadString()))

                        Case "Nozzle_Press_Drop"
                            ReadUnitsAttribute(reader, reader.Name, AttributeText)
                            If AttributeText <> String.Empty Then calcform.NozzlePresDrop_Units = AttributeText
                            calcform.NozzlePresDrop = CSng(Utilities.LocalizeDecimalSeparator(reader.ReadString()))

                        Case "Temperatures"
                            ' This Read steps from the Temperatures wrapper onto its first child.
                            ' Each ReadElementString below then checks that the current element
                            ' has the expected name, reads its text and moves past its end tag, so
                            ' the six children must appear in exactly this order. A different name
                            ' makes ReadElementString throw an XmlException.
                            reader.Read()

                            ReadUnitsAttribute(reader, reader.Name, AttributeText)
                            If AttributeText <> String.Empty Then calcform.InletTempShellside_Units = AttributeText
                            calcform.InletTempShellside = CSng(Utilities.LocalizeDecimalSeparator(reader.ReadElementString("Inlet_Temp_Shellside")))

                            ReadUnitsAttribute(reader, reader.Name, AttributeText)
                            If AttributeText <> String.Empty Then calcform.OutletTempShellside_Units = AttributeText
                            calcform.OutletTempShellside = CSng(Utilities.LocalizeDecimalSeparator(reader.ReadElementString("Outlet_Temp_Shellside")))


                            ReadUnitsAttribute(reader, reader.Name, AttributeText)
                            If AttributeText <> String.Empty Then calcform.InletTempTubeside_Units = AttributeText
                            calcform.InletTempTubeside = CSng(Utilities.LocalizeDecimalSeparator(reader.ReadElementString("Inlet_Temp_Tubeside")))

                            ReadUnitsAttribute(reader, reader.Name, AttributeText)
                            If AttributeText <> String.Empty Then calcform.OutletTempTubeside_Units = AttributeText
                            calcform.OutletTempTubeside = CSng(Utilities.LocalizeDecimalSeparator(reader.ReadElementString("Outlet_Temp_Tubeside")))

                            ReadUnitsAttribute(reader, reader.Name, AttributeText)
                            If AttributeText <> String.Empty Then calcform.InletWallTemp_Units = AttributeText
                            ' The file element is Inlet_Tube_Wall_Temp while the property is
                            ' InletWallTemp. Both names must stay as they are.
                            calcform.InletWallTemp = CSng(Utilities.LocalizeDecimalSeparator(reader.ReadElementString("Inlet_Tube_Wall_Temp")))

                            ReadUnitsAttribute(reader, reader.Name, AttributeText)
                            If AttributeText <> String.Empty Then calcform.OutletTempWall_Units = AttributeText
                            calcform.OutletTempWall = CSng(Utilities.LocalizeDecimalSeparator(reader.ReadElementString("Outlet_Tube_Wall_Temp")))

                        Case "Shellside_Flow_Direction" : calcform.ShellsideFlowDirection = reader.ReadString()

                        Case "Calulated_HTC_Coefficients"
                            ' The wrapper is entered the same way as Temperatures, so
                            ' Shellside_HTC has to come before Tubeside_HTC.
                            reader.Read()
                            ReadUnitsAttribute(reader, reader.Name, AttributeText)
                            If AttributeText <> String.Empty Then calcform.ShellsideHTC_Units = AttributeText
                            calcform.ShellsideHTC = CSng(Utilities.LocalizeDecimalSeparator(reader.ReadElementString("Shellside_HTC")))

                            ReadUnitsAttribute(reader, reader.Name, AttributeText)
                            If AttributeText <> String.Empty Then calcform.TubesideHTC_Units = AttributeText
                            calcform.TubesideHTC = CSng(Utilities.LocalizeDecimalSeparator(reader.ReadElementString("Tubeside_HTC")))

                        Case "Fouling_Factors"
                            reader.Read()
                            ReadUnitsAttribute(reader, reader.Name, AttributeText)
                            ' The units read for the shellside fouling resistance are not assigned
                            ' to any property.
                            calcform.FoulingResistShell = CSng(Utilities.LocalizeDecimalSeparator(reader.ReadElementString("Fouling_Resist_shell")))

                            ReadUnitsAttribute(reader, reader.Name, AttributeText)
                            If AttributeText <> String.Empty Then calcform.FoulingResistTube_Units = AttributeText
                            calcform.FoulingResistTube = CSng(Utilities.LocalizeDecimalSeparator(reader.ReadElementString("Fouling_Resist_tube")))

                        Case "Fouling_Tendency" : calcform.FoulingTendency = reader.ReadString()

                        Case "Fouling_Type" : calcform.FoulingType = reader.ReadString()

                        ' The value goes through LocalizeDecimalSeparator but not through CSng. It
                        ' is assigned as returned, and any conversion is left to the property's
                        ' type. Total_Tubes_in_bundle is handled the same way.
                        Case "No_of_tube_passes_in_bundle" : calcform.NumTubePassesBundle = Utilities.LocalizeDecimalSeparator(reader.ReadString())

                        Case "Tube_Tolerance"
                            ReadUnitsAttribute(reader, reader.Name, AttributeText)
                            If AttributeText <> String.Empty Then calcform.TubeOD_Units = AttributeText
                            calcform.TubeOD = CSng(Utilities.LocalizeDecimalSeparator(reader.ReadString()))

                        Case "Tube_Wall_Thick"
                            ReadUnitsAttribute(reader, reader.Name, AttributeText)
                            If AttributeText <> String.Empty Then calcform.WallThickness_Units = AttributeText
                            calcform.WallThickness = CSng(Utilities.LocalizeDecimalSeparator(reader.ReadString()))

                        Case "Total_Tubes_in_bundle" : calcform.TotalTubesBundle = Utilities.LocalizeDecimalSeparator(reader.ReadString())

                        Case "Tube_OA_Length"
                            ReadUnitsAttribute(reader, reader.Name, AttributeText)
                            If AttributeText <> String.Empty Then calcform.TubeLength_Units = AttributeText
                            calcform.TubeLength = CSng(Utilities.LocalizeDecimalSeparator(reader.ReadString()))

                        Case "Inlet_Properties"
                            reader.Read()

                            ReadUnitsAttribute(reader, reader.Name, AttributeText)
                            If AttributeText <> String.Empty Then calcform.DensityInlet_Units = AttributeText
                            calcform.DensityInlet = CSng(Utilities.LocalizeDecimalSeparator(reader.ReadElementString("Density")))

                            ReadUnitsAttribute(reader, reader.Name, AttributeText)
                            If AttributeText <> String.Empty Then calcform.SpecificHeatInlet_Units = AttributeText
                            calcform.SpecificHeatInlet = CSng(Utilities.LocalizeDecimalSeparator(reader.ReadElementString("Specific_Heat")))

                            ReadUnitsAttribute(reader, reader.Name, AttributeText)
                            If AttributeText <> String.Empty Then calcform.FluidViscosityInlet_Units = AttributeText
                            calcform.FluidViscosityInlet = CSng(Utilities.LocalizeDecimalSeparator(reader.ReadElementString("Fluid_Viscosity")))

                            ReadUnitsAttribute(reader, reader.Name, AttributeText)
                            If AttributeText <> String.Empty Then calcform.ConductivityInlet_Units = AttributeText
                            calcform.ConductivityInlet = CSng(Utilities.LocalizeDecimalSeparator(reader.ReadElementString("Conductivity")))

                            ReadUnitsAttribute(reader, reader.Name, AttributeText)
                            If AttributeText <> String.Empty Then calcform.DensityOutlet_Units = AttributeText
                            calcform.DensityOutlet = CSng(Utilities.LocalizeDecimalSeparator(reader.ReadElementString("Outlet_Density")))

                            ReadUnitsAttribute(reader, reader.Name, AttributeText)
                            If AttributeText <> String.Empty Then calcform.SpecificHeatOutlet_Units = AttributeText
                            calcform.SpecificHeatOutlet = CSng(Utilities.LocalizeDecimalSeparator(reader.ReadElementString("Outlet_Specific_Heat")))

                            ReadUnitsAttribute(reader, reader.Name, AttributeText)
                            If AttributeText <> String.Empty Then calcform.FluidViscosityOutlet_Units = AttributeText
                            calcform.FluidViscosityOutlet = CSng(Utilities.LocalizeDecimalSeparator(reader.ReadElementString("Outlet_Fluid_Viscosity")))

                            ReadUnitsAttribute(reader, reader.Name, AttributeText)
                            If AttributeText <> String.Empty Then calcform.ConductivityOutlet_Units = AttributeText
                            calcform.ConductivityOutlet = CSng(Utilities.LocalizeDecimalSeparator(reader.ReadElementString("Outlet_Conductivity")))


                        Case "Temp_at_Wall"
                            reader.Read()

                            ReadUnitsAttribute(reader, reader.Name, AttributeText)
                            If AttributeText <> String.Empty Then calcform.FluidViscoWallInlet_Units = AttributeText
                            calcform.FluidViscoWallInlet = CSng(Utilities.LocalizeDecimalSeparator(reader.ReadElementString("MTD_Tubeside_inlet_terms")))

                            ReadUnitsAttribute(reader, reader.Name, AttributeText)
                            If AttributeText <> String.Empty Then calcform.FluidViscoWallOutlet_Units = AttributeText
                            calcform.FluidViscoWallOutlet = CSng(Utilities.LocalizeDecimalSeparator(reader.ReadElementString("MTD_Tubeside_Outlet_terms")))

                        Case "Process_Option_Selection" : calcform.UnitsPerCalc = reader.ReadString()

                        Case "Process_Option_Combinations"
                            ' Steps onto the single child whose text decides the flag. A child
                            ' with a different name throws.
                            reader.Read()
                            ' Only Inlet_Wall_Temp_programed as the calculated option sets the
                            ' flag. Any other text clears it.
                            If reader.ReadElementString("Cal_Option_Type_1_Calculated") = "Inlet_Wall_Temp_programed" Then
                                calcform.ProcessOptWalltempProgramSet = True
                            Else
                                calcform.ProcessOptWalltempProgramSet = False
                            End If

                        Case "Process_Option_Combinations_2"
                            reader.Read()
                            If reader.ReadElementString("Cal_Option_Type_1_Calculated") = "Inlet_Wall_Temp_programed" Then
                                calcform.PropOptWallViscoProgramset = True
                            Else
                                calcform.PropOptWallViscoProgramset = False
                            End If

                        Case "ProcessOptimisation"
                            ' CInt throws on text that is not a number, which ends the import. A
                            ' value of 1 checks RatingModeChk only when My_DLLAuthorisationLevel
                            ' is 1, 2 or 3. Outside that range the checkbox keeps its current
                            ' state, and any value other than 1 clears it.
                            If CInt(reader.ReadString) = 1 Then
                                If My_DLLAuthorisationLevel > 0 And My_DLLAuthorisationLevel <= 3 Then
                                    calcform.RatingModeChk.Checked = True
                                End If
                            Else
                                calcform.RatingModeChk.Checked = False
                            End If


                    End Select
                End If
            Loop
            ' Setting the local to Nothing after Close only drops this method's reference to the
            ' reader.
            reader.Close()
            reader = Nothing
        Catch exc As Exception
            ' Only the message is shown. The caller gets no result saying whether the import
            ' finished.
            MessageBox.Show(exc.Message)
            reader.Close()
            reader = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Returns the reader's TextAttribute attribute on the current node with every underscore
    ''' replaced by a space, so "m3_per_h" comes back as "m3 per h". When the node has no attributes
    ''' at all, the result is the empty string, which callers read as "keep the current units".
    ''' </summary>
    Private Sub ReadUnitsAttribute(ByVal reader As XmlTextReader, ByVal ElementName As String, ByRef ReturnText As String)
        Try
            With reader
                If (.AttributeCount > 0) Then
                    ' Binary comparison makes the match exact and case sensitive, which makes no
                    ' difference for the underscore character.
                    ReturnText = Replace(.GetAttribute(TextAttribute), "_", " ", , , CompareMethod.Binary)
                Else
                    ReturnText = String.Empty
                End If

            End With
        Catch exc As Exception
            ' After this message ReturnText keeps whatever value it had when the call began, and
            ' the caller goes on to read the element's value.
            MessageBox.Show(ResStrings.RetrieveCaseCalcFail & exc.Message, ResStrings.DataContent, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when the file parses as XML and passes the schema with no validation
    ''' event. The result is set by assigning to the function name, so later steps can still change
    ''' it before the method returns.
    ''' </summary>
    Private Function ValidateXmlFile(ByVal file As String) As Boolean
        Dim doc As XmlDocument
        Dim reader As XmlTextReader

        doc = New XmlDocument
        ' As in ImportXmlToCalc, external resources the file refers to are not resolved while
        ' loading.
        doc.XmlResolver = Nothing
        Try
            ' A file that is not well-formed fails here and returns False before the schema is
            ' opened. The error message is shown only when Utilities.HasRun is True.
            doc.Load(file)
        Catch e As Exception
            If (Utilities.HasRun = True) Then MessageBox.Show(ResStrings.SchemaFail & e.Message)
            Return False
        End Try

        ' The schema file is found relative to the application's base directory, not the current
        ' working directory.
        reader = New XmlTextReader(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "hiTRANSPv51slim.xsd"))

        ' Passing Nothing as the namespace makes the schema set use the target namespace declared
        ' inside the XSD.
        doc.Schemas.Add(Nothing, reader)
        ' Validation is assumed to pass unless the Validate call below raises an exception.
        ValidateXmlFile = True
        ' Because the handler throws, Validate stops at the first error or warning, and the Catch
        ' turns it into a False result.
        Try
            'set a ReadValidationEvent on the xml
            doc.Validate(AddressOf ThrowOnValidationError)
        Catch e As Exception
            If (Utilities.HasRun = True) Then MessageBox.Show(ResStrings.SchemaFail & e.Message)
            ValidateXmlFile = False
        End Try

        ' The schema reader is closed on both the valid and the invalid path, because these lines
        ' run after the Try block whatever its result.
        reader.Close()
        reader = Nothing
        doc = Nothing

        'show a messagebox only if ok

        If (Utilities.HasRun = True) And (ValidateXmlFile = True) Then MessageBox.Show(ResStrings.SchemaOk, String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

    End Function

    ''' <summary>
    ''' Turns every validation event into an exception whatever its severity, so a schema warning
    ''' fails validation just as an error does.
    ''' </summary>
    Private Sub ThrowOnValidationError(ByVal o As Object, ByVal e As ValidationEventArgs)
        Throw New XmlSchemaValidationException(e.Message)
    End Sub

    ''' <summary>
    ''' Focuses every MDI child whose SavedFilename equals FileName exactly. It returns True when at
    ''' least one matched, so the caller can avoid opening the same file twice.
    ''' </summary>
    Private Function FocusOpenDocument(ByVal FileName As String) As Boolean
        Dim childForm As calcform
        Dim TempCount As Integer
        Try

            ' The For Each casts each MDI child to calcform. A child of any other type raises a
            ' cast exception that goes to the Catch, where the function returns its default value,
            ' False, even if a window was already focused.
            For Each childForm In Me.MdiChildren
                If childForm.SavedFilename = FileName Then
                    childForm.Focus()
                    TempCount = TempCount + 1
                End If
            Next

            ' The count only serves as a matched-or-not flag. Two windows showing the same file
            ' still give True.
            If TempCount > 0 Then
                FocusOpenDocument = True
            Else
                FocusOpenDocument = False
            End If
        Catch exc As Exception
            MessageBox.Show(ResStrings.WriteCaseFail & exc.Message, _
                            ResStrings.DataContent, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        childForm = Nothing
    End Function
End Class
