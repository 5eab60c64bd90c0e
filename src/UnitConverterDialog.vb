''' <summary>
''' Lets the user pick a unit for one quantity and converts that quantity's current value, read from
''' the calc form given to the constructor, into the chosen unit. The caller first calls
''' InitializeUnits, which fills the combo box for the quantity kind and records the unit initially
''' shown and the name used to look the value up. The convert button then reads and converts that
''' value, while the other button only records the chosen unit. Both buttons close with
''' DialogResult.OK, so the caller tells them apart through IsConfirmed and then reads
''' GetResultValue and GetSelectedUnitText.
''' </summary>
Public NotInheritable Class UnitConverterDialog
    ''' <summary>
    ''' Converted result returned by GetResultValue; it keeps its previous value, initially zero,
    ''' when the kind matches no case in the convert button.
    ''' </summary>
    Private alternateValue As Single
    Private value As Single
    ''' <summary>
    ''' Combo box text captured at the end of InitializeUnits, that is the unit shown before the
    ''' user made a choice.
    ''' </summary>
    Private alternateUnit As String
    ''' <summary>
    ''' Combo box text at the moment either button was clicked; Nothing until one of them runs.
    ''' </summary>
    Private toUnit As String
    Private fromUnitID As UnitConversion.UnitCode
    Private toUnitID As UnitConversion.UnitCode
    ''' <summary>
    ''' Set through ParseUnitKind in InitializeUnits and used by the convert button to choose the
    ''' base unit of the conversion.
    ''' </summary>
    Private unitTypeID As UnitConversion.UnitKind
    ''' <summary>
    ''' True only after the convert button finished without an exception.
    ''' </summary>
    Private changeDone As Boolean = False
    ''' <summary>
    ''' Key passed with myCalcForm to ReadCalcFormValue to fetch the value being converted.
    ''' </summary>
    Private unitName As String
    ''' <summary>
    ''' Form supplied to the constructor; set to Nothing after a conversion, so this instance stops
    ''' holding it.
    ''' </summary>
    Private myCalcForm As hitransp.calcform

    '    Constructor
    Sub New(ByVal specialCalcForm As hitransp.calcform)
        ' This call is required by the Windows Form Designer. 
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call. 
        myCalcForm = specialCalcForm
    End Sub

    Private Sub ConvertButtonCmd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ConvertButtonCmd.Click
        Try
            'Convert From Unit to Unit
            Me.toUnit = Me.ComboBox1.Text
            ' toUnitID comes from the unit shown at initialisation, while fromUnitID, used in the
            ' conversion below, comes from the user's current selection.
            Me.toUnitID = UnitConversion.ParseUnitCode(Me.alternateUnit)
            Me.fromUnitID = UnitConversion.ParseUnitCode(Me.toUnit)
            ' When Utilities.HasRun is true, the raw value read from the calc form is shown before
            ' it is converted.
            If Utilities.HasRun Then
                MessageBox.Show("" & UnitConversion.ReadCalcFormValue(Me.unitName, Me.myCalcForm))
            End If
            ' Each kind passes its own fixed base unit code together with the selected unit's
            ' code, so a Pressure quantity goes through UnitCode.KiloPascal and a ShortLength one
            ' through UnitCode.Millimeter. The value is read again from the calc form and narrowed
            ' with CSng. If it can't be converted, CSng throws and control lands in the Catch.
            Select Case unitTypeID
                Case UnitConversion.UnitKind.LongLength
                    Me.alternateValue = UnitConversion.ConvertUnitValueByCodes(UnitConversion.UnitCode.Meter, fromUnitID, CSng(UnitConversion.ReadCalcFormValue(Me.unitName, Me.myCalcForm)), UnitConversion.UnitKind.LongLength)
                Case UnitConversion.UnitKind.ShortLength
                    Me.alternateValue = UnitConversion.ConvertUnitValueByCodes(UnitConversion.UnitCode.Millimeter, fromUnitID, CSng(UnitConversion.ReadCalcFormValue(Me.unitName, Me.myCalcForm)), UnitConversion.UnitKind.ShortLength)
                Case UnitConversion.UnitKind.Massflow
                    Me.alternateValue = UnitConversion.ConvertUnitValueByCodes(UnitConversion.UnitCode.KilogramPerSecond, fromUnitID, CSng(UnitConversion.ReadCalcFormValue(Me.unitName, Me.myCalcForm)), UnitConversion.UnitKind.Massflow)
                Case UnitConversion.UnitKind.Temperature
                    Me.alternateValue = UnitConversion.ConvertUnitValueByCodes(UnitConversion.UnitCode.Celsius, fromUnitID, CSng(UnitConversion.ReadCalcFormValue(Me.unitName, Me.myCalcForm)), UnitConversion.UnitKind.Temperature)
                Case UnitConversion.UnitKind.Pressure
                    Me.alternateValue = UnitConversion.ConvertUnitValueByCodes(UnitConversion.UnitCode.KiloPascal, fromUnitID, CSng(UnitConversion.ReadCalcFormValue(Me.unitName, Me.myCalcForm)), UnitConversion.UnitKind.Pressure)
                Case UnitConversion.UnitKind.Density
                    Me.alternateValue = UnitConversion.ConvertUnitValueByCodes(UnitConversion.UnitCode.KilogramPerCubicMeter, fromUnitID, CSng(UnitConversion.ReadCalcFormValue(Me.unitName, Me.myCalcForm)), UnitConversion.UnitKind.Density)
                Case UnitConversion.UnitKind.Conductivity
                    Me.alternateValue = UnitConversion.ConvertUnitValueByCodes(UnitConversion.UnitCode.WattPerMeterKelvin, fromUnitID, CSng(UnitConversion.ReadCalcFormValue(Me.unitName, Me.myCalcForm)), UnitConversion.UnitKind.Conductivity)
                Case UnitConversion.UnitKind.SpecificHeat
                    Me.alternateValue = UnitConversion.ConvertUnitValueByCodes(UnitConversion.UnitCode.JoulePerKilogramKelvin, fromUnitID, CSng(UnitConversion.ReadCalcFormValue(Me.unitName, Me.myCalcForm)), UnitConversion.UnitKind.SpecificHeat)
                Case UnitConversion.UnitKind.DynamicViscosity
                    Me.alternateValue = UnitConversion.ConvertUnitValueByCodes(UnitConversion.UnitCode.Viscosity, fromUnitID, CSng(UnitConversion.ReadCalcFormValue(Me.unitName, Me.myCalcForm)), UnitConversion.UnitKind.DynamicViscosity)
                Case UnitConversion.UnitKind.HeatTransferCoefficient
                    Me.alternateValue = UnitConversion.ConvertUnitValueByCodes(UnitConversion.UnitCode.WattPerSquareMeterKelvin, fromUnitID, CSng(UnitConversion.ReadCalcFormValue(Me.unitName, Me.myCalcForm)), UnitConversion.UnitKind.HeatTransferCoefficient)
                Case UnitConversion.UnitKind.Fouling
                    Me.alternateValue = UnitConversion.ConvertUnitValueByCodes(UnitConversion.UnitCode.SquareMeterKelvinPerWatt, fromUnitID, CSng(UnitConversion.ReadCalcFormValue(Me.unitName, Me.myCalcForm)), UnitConversion.UnitKind.Fouling)
            End Select
            ' Reached only if no step above threw, so a failed parse or conversion leaves
            ' changeDone False and the dialog open.
            Me.changeDone = True
            Me.DialogResult = DialogResult.OK
            Me.Close()
            Me.myCalcForm = Nothing
        Catch ex As Exception
            ' Errors are shown to the user rather than rethrown, and the dialog stays open for
            ' another attempt.
            MessageBox.Show("" & ex.Message & "", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub SetToUnitsCmd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SetToUnitsCmd.Click
        Try
            'Cancel
            Me.toUnit = Me.ComboBox1.Text
            ' Records the selection without converting. changeDone False is what separates this
            ' from the convert button, since both set DialogResult.OK.
            Me.changeDone = False
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("" & ex.Message & "", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#Region "Property Methoden"
    ''' <summary>
    ''' True only when the dialog closed through a successful conversion; check it before trusting
    ''' GetResultValue.
    ''' </summary>
    Public Function IsConfirmed() As Boolean
        Return changeDone
    End Function

    Public Function GetResultValue() As Single
        Return alternateValue
    End Function

    Public Function GetSelectedUnitText() As String
        Return toUnit
    End Function
#End Region

#Region "Public Methoden"
    ''' <summary>
    ''' Must run before the dialog is shown, because it sets the kind, the initial unit and the
    ''' lookup name that the convert button relies on. alternateType is parsed into a UnitKind to
    ''' fill the combo box, and it is also compared separately as a raw string to set the label. A
    ''' new kind therefore needs handling in both Select blocks.
    ''' </summary>
    Public Sub InitializeUnits(ByVal uName As String, ByVal optionalUnit As String, ByVal alternateType As String, ByVal alternateSngValue As Single)
        Try
            'Do loading Combo box with data...
            Me.ComboBox1.Items.Clear()
            Me.unitTypeID = UnitConversion.ParseUnitKind(alternateType)
            Select Case unitTypeID
                Case UnitConversion.UnitKind.ShortLength
                    Me.ComboBox1.Items.AddRange(UnitConversion.ShortLengthUnits)
                Case UnitConversion.UnitKind.LongLength
                    Me.ComboBox1.Items.AddRange(UnitConversion.LongLengthUnits)
                Case UnitConversion.UnitKind.Massflow
                    Me.ComboBox1.Items.AddRange(UnitConversion.MassflowUnits)
                Case UnitConversion.UnitKind.Pressure
                    Me.ComboBox1.Items.AddRange(UnitConversion.PressureUnits)
                Case UnitConversion.UnitKind.Temperature
                    Me.ComboBox1.Items.AddRange(UnitConversion.TemperatureUnits)
                Case UnitConversion.UnitKind.Density
                    Me.ComboBox1.Items.AddRange(UnitConversion.DensityUnits)
                Case UnitConversion.UnitKind.Conductivity
                    Me.ComboBox1.Items.AddRange(UnitConversion.ConductivityUnits)
                Case UnitConversion.UnitKind.SpecificHeat
                    Me.ComboBox1.Items.AddRange(UnitConversion.SpecificHeatUnits)
                Case UnitConversion.UnitKind.DynamicViscosity
                    Me.ComboBox1.Items.AddRange(UnitConversion.DynamicViscosityUnits)
                Case UnitConversion.UnitKind.HeatTransferCoefficient
                    Me.ComboBox1.Items.AddRange(UnitConversion.HeatTransferCoefficientUnits)
                Case UnitConversion.UnitKind.Fouling
                    Me.ComboBox1.Items.AddRange(UnitConversion.FoulingUnits)
            End Select

            ' An empty optionalUnit leaves the combo box text as it was instead of preselecting a
            ' unit.
            If optionalUnit <> String.Empty Then
                Me.ComboBox1.Text = optionalUnit
            End If

            ' Captured after the optional preselection, so alternateUnit holds the unit actually
            ' shown when the dialog opens.
            Me.alternateUnit = Me.ComboBox1.Text
            Me.value = alternateSngValue
            ' A string that matches no case leaves the label text unchanged.
            Select Case alternateType
                Case "Temperature"
                    Me.UnitTypeLbl.Text = "Temperature unit"
                Case "Pressure"
                    Me.UnitTypeLbl.Text = "Pressure unit"
                Case "Length"
                    Me.UnitTypeLbl.Text = "Length unit"
                Case "Mass Flow"
                    Me.UnitTypeLbl.Text = "Massflow unit"
                Case "Long Length"
                    Me.UnitTypeLbl.Text = "Distance unit"
                Case "Density"
                    Me.UnitTypeLbl.Text = "Density"
                Case "Conductivity"
                    Me.UnitTypeLbl.Text = "Conductivity"
                Case "Spez. Heat"
                    Me.UnitTypeLbl.Text = "Spez. Heat unit"
                Case "Viscosity"
                    Me.UnitTypeLbl.Text = "Viscosity unit"
                Case "Heat Transfer Coefficient"
                    Me.UnitTypeLbl.Text = "Heat Transfer Coefficient unit"
                Case "Fouling Factor"
                    Me.UnitTypeLbl.Text = "Fouling Factor"
            End Select
            ' Assigned last, so if an earlier step throws, unitName keeps whatever it held before
            ' this call.
            Me.unitName = uName

        Catch ex As Exception
            ' Errors are reported in a message box and not rethrown, so the caller cannot tell
            ' whether initialisation completed.
            MessageBox.Show("" & ex.Message & "", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region
End Class
