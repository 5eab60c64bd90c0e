''' <summary>
''' Shared helpers for a Windows Forms program: validators that set or clear an ErrorProvider
''' message next to a control, tree-node image swapping, fluid-property and heat-transfer formulas,
''' a record encoder and decoder, an update check against an XML feed, decimal-separator conversion,
''' and rich-text-to-markup export. The viscosity and property wrappers all call private
''' calculators, which fit or interpolate a value and then pass it through UnitConversion.
''' ParseRecordValue reads the field layout that BuildExportCode writes, using DecodeRecordValue and
''' ParseHexInt to reverse the hex encoding. Several routines catch exceptions, show a message box,
''' and return 0 or an empty string instead of throwing.
''' </summary>
Module Utilities

    ''' <summary>
    ''' Declared without a type, so it is an Object that can hold a value of any kind.
    ''' </summary>
    Public CachedValue
    Public HasRun As Boolean = False
    Public HasChecked As Boolean = False
    Public IsDirty As Boolean = False

    ''' <summary>
    ''' Seven names looked up once, when the module is first used; because the field is typed Array,
    ''' each element is read back as Object.
    ''' </summary>
    Public KeyNames As Array = {StringTable.GetString(-1645770796), StringTable.GetString(-1645770432), StringTable.GetString(-1645769332), StringTable.GetString(-1645767291), StringTable.GetString(-1645771552), StringTable.GetString(-1645764911), StringTable.GetString(-1645764647)}

    ''' <summary>
    ''' Zero counts as invalid, so only strictly positive values pass. The result is returned by
    ''' assigning to the function name, and an empty error string removes the ErrorProvider icon.
    ''' </summary>
    Public Function ValidatePositive(ByVal control As Object, ByVal value As Single, ByVal provider As ErrorProvider) As Boolean
        If value <= 0 Then
            ValidatePositive = False
            provider.SetError(control, StringTable.GetString(-1645805332))
            provider.SetIconAlignment(control, ErrorIconAlignment.MiddleLeft)
        Else
            ValidatePositive = True
            provider.SetError(control, String.Empty)
        End If
    End Function

    Public Function ValidateRange(ByVal control As Object, ByVal value As Single, ByVal minimum As Single, ByVal maximum As Single, _
                       ByVal units As String, ByVal provider As ErrorProvider) As Boolean

        ' Both bounds are inclusive: with minimum 0 and maximum 100, a value of 100 passes and
        ' 100.1 fails. And evaluates both comparisons, which is harmless here.
        If value >= minimum And value <= maximum Then
            ValidateRange = True
            provider.SetError(control, String.Empty)
        Else
            ValidateRange = False
            ' Reads a property of the control chosen by name at run time, so any control type
            ' works. The property value picks one of two message prefixes; both messages embed the
            ' minimum, the maximum and the units.
            If CallByName(control, StringTable.GetString(-1645763293), CallType.Get) = StringTable.GetString(-1645768829) Then
                provider.SetError(control, StringTable.GetString(-1645805309) & minimum & StringTable.GetString(-1645805220) & maximum & StringTable.GetString(-1645805240) & units & StringTable.GetString(-1645805248))
                provider.SetIconAlignment(control, ErrorIconAlignment.MiddleLeft)
            Else
                provider.SetError(control, StringTable.GetString(-1645805192) & minimum & StringTable.GetString(-1645805220) & maximum & StringTable.GetString(-1645805240) & units & StringTable.GetString(-1645805248))
                provider.SetIconAlignment(control, ErrorIconAlignment.MiddleLeft)
            End If

        End If

    End Function

    Public Function ValidateAboveZero(ByVal control As Object, ByVal provider As ErrorProvider) As Boolean
        ' Reads a property of the control's Text string, chosen by name at run time, and compares
        ' it late-bound with 0; zero or less fails.
        If CallByName(control.Text, StringTable.GetString(-1645805211), CallType.Get) <= 0 Then
            ValidateAboveZero = False
            provider.SetError(control, StringTable.GetString(-1645805166))
            provider.SetIconAlignment(control, ErrorIconAlignment.MiddleLeft)
        Else
            provider.SetError(control, String.Empty)
            ValidateAboveZero = True
        End If
    End Function

    Public Function ValidateNumeric(ByVal control As Object, ByVal provider As ErrorProvider) As Boolean
        ' IsNumeric follows the current culture, and empty text counts as not numeric, so a blank
        ' box fails.
        If Not IsNumeric(control.Text) Then
            ValidateNumeric = False

            provider.SetError(control, StringTable.GetString(-1645805130))
            provider.SetIconAlignment(control, ErrorIconAlignment.MiddleLeft)
        Else
            provider.SetError(control, String.Empty)
            ValidateNumeric = True
        End If
    End Function

    ''' <summary>
    ''' Uses the node's Tag as storage for its original image, so a caller that keeps its own data
    ''' in Tag will conflict with this method. A Nothing node throws inside the Try, and the error
    ''' is shown in a message box.
    ''' </summary>
    Public Sub ToggleNodeImage(ByVal node As TreeNode, ByVal restore As Boolean)
        Try
            If Not restore Then
                ' Saves the image only when Tag is empty, so a second highlight call cannot
                ' overwrite the saved index with 11.
                If node.Tag Is Nothing Then
                    node.Tag = node.ImageIndex()
                End If

                node.ImageIndex = 11
                node.SelectedImageIndex = 11
            Else
                If node.Tag IsNot Nothing Then
                    node.ImageIndex = node.Tag
                    node.SelectedImageIndex = node.Tag

                    ' Clearing Tag lets the next highlight save the node's current image afresh.
                    node.Tag = Nothing
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(StringTable.GetString(-1645805120) & ex.Message & StringTable.GetString(-1645762692), StringTable.GetString(-1645762597), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    'Calculates the dynamic viscosity using the two temp + visc method
    Public Function GetViscosityByFluidCode(ByVal viscosity1 As Single, ByVal viscosity2 As Single, ByVal temperature1 As Single, ByVal temperature2 As Single, _
                                            ByVal temperature As Single, ByVal unit As String)
        ' Turns the unit text into a code through UnitConversion and then shares the same fit as
        ' GetViscosity.
        unit = CInt(UnitConversion.ParseUnitCode(unit))
        Return CalculateViscosity(viscosity1, viscosity2, temperature1, temperature2, temperature, unit)
    End Function

    'Calculates the dynamic viscosity using the two temp + visc method
    Public Function GetViscosity(ByVal viscosity1 As Single, ByVal viscosity2 As Single, ByVal temperature1 As Single, ByVal temperature2 As Single, _
                                      ByVal temperature As Single, ByVal unit As UnitConversion.UnitCode)
        Return CalculateViscosity(viscosity1, viscosity2, temperature1, temperature2, temperature, unit)
    End Function

    ''' <summary>
    ''' Fits ln(visc) = b/T + c through two points, with T in kelvin, and evaluates it at the
    ''' requested temperature. For example, 10 at 20°C and 5 at 40°C give b ≈ 3181.6 and c ≈ -8.55,
    ''' so at 30°C the result is about 6.99 before unit conversion.
    ''' </summary>
    Private Function CalculateViscosity(ByVal viscosity1 As Single, ByVal viscosity2 As Single, ByVal temperature1 As Single, ByVal temperature2 As Single, _
                    ByVal temperature As Single, ByVal unit As UnitConversion.UnitCode)

        'For fitting a equation of form visc = exp(b/T + c)

        Dim slope As Single = 0
        Dim intercept As Single = 0

        'If both temp are the same then the equations break down, add 0.1'C
        If temperature1 - temperature2 = 0 Then
            ' Equal temperatures make the slope's denominator zero; the 0.1 nudge keeps it finite.
            ' If the two viscosities are also equal, the slope is 0 and the result equals that
            ' viscosity.
            temperature1 += 0.1
        End If

        ' Both viscosities must be positive: Math.Log returns NaN for negative input and negative
        ' infinity for zero, and either value carries through to the result.
        slope = (Math.Log(viscosity1) - Math.Log(viscosity2)) / (((temperature1 + 273.15) ^ -1) - ((temperature2 + 273.15) ^ -1))
        intercept = Math.Log(viscosity1) - (slope / (temperature1 + 273.15))

        Dim result As Single
        ' Rounding to 4 decimals happens before unit conversion, so a value below 0.00005 in the
        ' base unit becomes 0.
        result = Math.Round(Math.E ^ (intercept + (slope / (temperature + 273.15))), 4)

        result = UnitConversion.ConvertUnitValueByCodes(UnitConversion.UnitCode.Viscosity, unit, result, UnitConversion.UnitKind.DynamicViscosity)

        Return result
    End Function

    Public Function GetPropertyByFluidCode(ByVal value1 As Single, ByVal value2 As Single, ByVal weight1 As Single, ByVal weight2 As Single, _
                                      ByVal unit As String)
        ' Converts the unit text into a code and then uses the same interpolation as
        ' GetPropertyAt.
        unit = CInt(UnitConversion.ParseUnitCode(unit))
        Return CalculatePropertyAt(value1, value2, weight1, weight2, unit)
    End Function

    Public Function GetPropertyAt(ByVal value1 As Single, ByVal value2 As Single, ByVal weight1 As Single, ByVal weight2 As Single, _
                ByVal unit As UnitConversion.UnitCode)
        Return CalculatePropertyAt(value1, value2, weight1, weight2, unit)
    End Function

    Private Function CalculatePropertyAt(ByVal value1 As Single, ByVal value2 As Single, ByVal weight1 As Single, ByVal weight2 As Single, _
                   ByVal unit As UnitConversion.UnitCode)

        ' Weighted linear interpolation: a larger weight1 pulls the result toward value1. With
        ' values 10 and 20 and weights 1 and 3, the result is 20 - 0.25 × 10 = 17.5. A weight2 of
        ' 0 returns value1, and two zero weights give NaN.
        Dim result As Single = value2 - (weight1 / (weight1 + weight2)) * (value2 - value1)
        result = UnitConversion.ConvertUnitValueByCodes(UnitConversion.UnitCode.Temperature, unit, result, UnitConversion.UnitKind.Temperature)

        Return result
    End Function

    ''' <summary>
    ''' Flow is multiplied by the pass count and divided across the tubes. Pi is narrowed to Single
    ''' precision first, and a zero viscosity, bore or tube count gives Infinity or NaN, not an
    ''' exception.
    ''' </summary>
    Public Function CalculateReynoldsNumber(ByVal viscosity As Double, ByVal flowRate As Double, ByVal bore As Double, ByVal tubeCount As Integer, ByVal passCount As Integer) As Double

        ' For example, flowRate 2, passCount 2, viscosity 0.0004, bore 1000 and tubeCount 100 give 8
        ' / 125.66 ≈ 0.0637.
        Dim reynolds As Double = 4 * flowRate * passCount / (CSng(Math.PI) * viscosity * bore * tubeCount)
        Return reynolds

    End Function


    Public Function CalculateRatio(ByVal value1 As Double, ByVal value2 As Double, ByVal divisor As Double) As Double
        ' For example, 2, 3 and 4 give 1.5. Because the arithmetic is Double, a zero divisor
        ' returns Infinity or NaN instead of throwing.
        Dim result As Double = value1 * value2 / divisor
        Return result
    End Function

    ''' <summary>
    ''' Parameters are untyped, so the arithmetic is late-bound. The formula is meanDensity² ×
    ''' length³ × g × CalculateLogMean(...) × temperature difference / viscosity². The two branches
    ''' differ only in the order of the subtraction, so the temperature difference is always taken
    ''' as positive.
    ''' </summary>
    Public Function CalculateGrashofNumber(ByVal temperature1, ByVal temperature2, ByVal wallTemperature, ByVal bulkTemperature, ByVal length, ByVal density1, ByVal density2, ByVal viscosity) As Double

        Dim grashof As Double
        Dim state As String
        Dim referenceTemperature As Double
        Dim gravity As Single = 9.81

        referenceTemperature = wallTemperature

        ' A bulk temperature equal to the wall temperature takes the second branch, where the
        ' difference is 0 and the result is 0.
        If bulkTemperature > referenceTemperature Then
            state = StringTable.GetString(-1645752236)
        Else
            state = StringTable.GetString(-1645752254)
        End If

        Dim meanDensity As Double = (density1 + density2) / 2


        Select Case state
            Case StringTable.GetString(-1645752236)

                grashof = (((meanDensity ^ 2 * length ^ 3 * gravity * CalculateLogMean(temperature1, temperature2, density1, density2) * (bulkTemperature - wallTemperature)) / viscosity ^ 2))

            Case StringTable.GetString(-1645752254)

                grashof = (((meanDensity ^ 2 * length ^ 3 * gravity * CalculateLogMean(temperature1, temperature2, density1, density2) * (wallTemperature - bulkTemperature)) / viscosity ^ 2))

            Case Else
                grashof = 0
        End Select

        Return grashof

    End Function

    ''' <summary>
    ''' Returns the relative density change per degree, not a logarithmic mean. For example,
    ''' densities 1000 and 990 at 20 and 40 give 10 / (995 × 20) ≈ 0.000503. Equal temperatures
    ''' divide by zero and give Infinity, or NaN when the densities are also equal.
    ''' </summary>
    Public Function CalculateLogMean(ByVal temperature1, ByVal temperature2, ByVal density1, ByVal density2) As Double
        Dim result, firstDensity, secondDensity As Double

        Dim temperatureDifference As Double = Math.Abs(temperature2 - temperature1)
        firstDensity = density1
        secondDensity = density2
        Dim meanDensity As Double = 0.5 * (firstDensity + secondDensity)

        result = Math.Abs(firstDensity - secondDensity) / (meanDensity * temperatureDifference)

        Return result

    End Function
    ''' <summary>
    ''' Adds oddValue for indices 1, 3, 5 and evenValue for 2, 4. With count 5, evenValue 2 and
    ''' oddValue 1, the total is 3 + 4 = 7. A count below 1 skips the loop and returns 0.
    ''' </summary>
    Public Function SumAlternating(ByVal count, ByVal evenValue, ByVal oddValue)
        Dim total As Object = 0

        Dim index As Integer
        For index = 1 To count
            'EVEN
            If Int(index / 2) - index / 2 = 0 Then
                total = total + evenValue
            Else
                'ODD
                total = total + oddValue
            End If
        Next index

        Return total
    End Function

    Public Function OpenLink(ByVal address As String, ByVal subject As String, ByVal body As String) As Boolean
        OpenLink = True
        ' The body text has a fixed substitution applied before it is added to the link.
        body = Replace(body, StringTable.GetString(-1645761735), StringTable.GetString(-1645804029))
        Dim link As String = address


        ' Compares the first seven characters, lowercased, with a fixed prefix and adds the prefix
        ' when it is missing, so addresses given with or without it end up the same.
        If LCase(Left(link, 7)) <> StringTable.GetString(-1645803984) Then
            link = StringTable.GetString(-1645803984) & link
        End If

        ' In Visual Basic string comparison, Nothing equals String.Empty, so a Nothing subject is
        ' skipped here.
        If subject <> String.Empty Then
            link = link & StringTable.GetString(-1645803986) & subject
        End If

        If body <> String.Empty Then
            ' The body separator depends on whether a subject came first, so the link has exactly
            ' one leading separator followed by joiners.
            link = link & IIf(subject = String.Empty, StringTable.GetString(-1645803938), StringTable.GetString(-1645803946)) & StringTable.GetString(-1645803954) & body
        End If

        Try
            ' Hands the link to the shell's default handler. Any failure is reported only through
            ' the False return value.
            System.Diagnostics.Process.Start(link)
        Catch ex As Exception
            OpenLink = False
        End Try

    End Function

    ''' <summary>
    ''' Picks how many decimal places to display so a value shows about four significant digits. The
    ''' loop finds the smallest exponent from -6 up to 10 for which value / 10^exponent &lt; 1:
    ''' 123.4 stops at 3 and gives 1 place, 0.05 stops at -1 and gives 5, and 1000 stops at 4 and
    ''' gives 0.
    ''' </summary>
    Public Function GetDecimalPlaceCode(ByVal value As Single) As Integer
        Try
            If value = 0 Then
                GetDecimalPlaceCode = 0
            Else

                Dim exponent As Integer = -6
                Dim power As Single

                Do
                    power = 10 ^ exponent
                    ' A negative value passes this test at the first step, so it stays at -6 and
                    ' gets 9 places. A value of 10^10 or more ends the loop at 11 and gets 0.
                    If value / power < 1 Then
                        Exit Do
                    End If
                    exponent += 1
                Loop While exponent <= 10

                Dim magnitude As Integer = exponent

                If magnitude >= 4 Then
                    GetDecimalPlaceCode = 0
                ElseIf magnitude = 3 Then
                    GetDecimalPlaceCode = 1
                ElseIf magnitude = 2 Then
                    GetDecimalPlaceCode = 2
                ElseIf magnitude = 1 Then
                    GetDecimalPlaceCode = 3
                ElseIf magnitude = 0 Then
                    GetDecimalPlaceCode = 4
                ElseIf magnitude = -1 Then
                    GetDecimalPlaceCode = 5
                ElseIf magnitude = -2 Then
                    GetDecimalPlaceCode = 6
                ElseIf magnitude = -3 Then
                    GetDecimalPlaceCode = 7
                ElseIf magnitude = -4 Then
                    GetDecimalPlaceCode = 8
                ElseIf magnitude = -5 Then
                    GetDecimalPlaceCode = 9
                Else
                    GetDecimalPlaceCode = 9
                End If

            End If


        Catch ex As Exception
            MessageBox.Show(StringTable.GetString(-1645803910) & ex.Message & StringTable.GetString(-1645762692), StringTable.GetString(-1645762597), MessageBoxButtons.OK, MessageBoxIcon.Error)
            GetDecimalPlaceCode = 0
        End Try


    End Function

    ''' <summary>
    ''' Expects the layout BuildExportCode writes: fields joined by a separator, with the sixth
    ''' field ending at a marker. The second field is the encoded rating and the sixth is the
    ''' encoded offset. If a separator is missing, InStr returns 0, Left gets a negative length and
    ''' throws, and the method shows a message and returns 0.
    ''' </summary>
    Public Function ParseRecordValue(ByVal record As String) As Integer
        Try
            ' Removes every occurrence of a fixed string before any positions are measured.
            record = Replace(record, StringTable.GetString(-1645805240), String.Empty)

            Dim firstPos As Integer = InStr(1, record, StringTable.GetString(-1645770005), CompareMethod.Text)
            Dim secondPos As Integer = InStr(firstPos + 1, record, StringTable.GetString(-1645770005), CompareMethod.Text)
            ' Each nested InStr starts one character after the previous match, so this finds the
            ' fifth separator.
            Dim fifthPos As Integer = InStr(InStr(InStr(secondPos + 1, record, StringTable.GetString(-1645770005), CompareMethod.Text) + 1, record, StringTable.GetString(-1645770005), CompareMethod.Text) + 1, record, StringTable.GetString(-1645770005), CompareMethod.Text)
            Dim markerPos As Integer = InStr(1, record, StringTable.GetString(-1645803863), CompareMethod.Text)

            Dim scaledValue As Single
            Dim customerField As String

            Dim result As Integer

            ' Throws, and so returns 0, when the first field is not numeric.
            scaledValue = CDbl(Left(record, firstPos - 1)) / 1000
            customerField = Mid(record, firstPos + 1, secondPos - firstPos - 1)

            result = DecodeRecordValue(Mid(record, fifthPos + 1, markerPos - fifthPos - 1), customerField)

            Return result
        Catch ex As Exception
            MessageBox.Show(StringTable.GetString(-1645803871) & ex.Message, StringTable.GetString(-1645762597), MessageBoxButtons.OK, MessageBoxIcon.Error)

            Return (0)
        End Try

    End Function

    ''' <summary>
    ''' Reverses BuildExportCode. In the ParseHexInt branch, the offset "58E" gives 1422 + 3578 =
    ''' 5000. The rating "10B0760" gives 17,500,000 / 5000 / 7 = 500. The two fixed codes map
    ''' straight to 1200 and 200.
    ''' </summary>
    Private Function DecodeRecordValue(ByVal code As String, ByVal rating As String) As Integer
        Try


            Dim value As Integer


            ' Chooses between two decodings depending on whether Val of the prefixed code, plus
            ' 3578, reaches 99999.
            If Val(StringTable.GetString(-1645803751) & code) + 3578 >= 99999 Then

                code = Val(StringTable.GetString(-1645803751) & code)

                rating = Val(StringTable.GetString(-1645803751) & rating) / code
            Else

                code = ParseHexInt(code) + 3578


                If rating = StringTable.GetString(-1645803758) Then
                    rating = 1200
                ElseIf rating = StringTable.GetString(-1645803762) Then
                    rating = 200
                Else
                    rating = CDbl(ParseHexInt(rating)) / code / 7
                End If

            End If
            ' CInt rounds to the nearest integer, with ties going to even, so 499.6 becomes 500
            ' before the range test.
            value = CInt(rating)

            ' Only ratings from 200 to 1200 inclusive pass. A failure, like a non-hex field
            ' rejected by ParseHexInt, shows a message and returns 0, so callers treat 0 as "not
            ' decoded".
            If value < 200 Or value > 1200 Then
                Throw New Exception(StringTable.GetString(-1645803718))
            End If

            If Int(value) - value <> 0 Then
                Throw New Exception(StringTable.GetString(-1645803718))
            End If
            DecodeRecordValue = CInt(rating)

        Catch ex As Exception

            MessageBox.Show(StringTable.GetString(-1645803739) & ex.Message, StringTable.GetString(-1645762597), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return (0)

        End Try



    End Function


    ''' <summary>
    ''' Writes value × 1,000,000, then the rating code, two codes derived from the customer number,
    ''' a fixed field, and the offset code, each followed by a separator. A marker and the version
    ''' come next, and the whole string is padded to 50 characters. For customer 5000, the codes are
    ''' EBBE, 2DC3A and 58E.
    ''' </summary>
    Public Function BuildExportCode(ByVal value As Double, ByVal rating As Integer) As String


        Try
            Dim scaledValue As Double

            ' Read late-bound from the main form, so a non-numeric value throws in the arithmetic
            ' below and makes the method return an empty string.
            Dim customerNumber As Object = My.Forms.mainform.DLLCustomerNumber
            Dim datumCode, scaleCode, ratingCode As Object

            ' 200 and 1200 get fixed codes, which DecodeRecordValue checks by string comparison.
            ' Every other rating is hex-encoded after multiplying by the customer number and 7.
            If rating = 200 Then
                ratingCode = StringTable.GetString(-1645803762)
            ElseIf rating = 1200 Then
                ratingCode = StringTable.GetString(-1645803758)
            Else
                ratingCode = Hex(Int(rating) * customerNumber * 7)
            End If


            scaledValue = Math.Round(value * 1000000, 0)
            datumCode = Hex(Math.Round((0.71 * customerNumber) * 17, 0))
            scaleCode = Hex(Math.Round((1.63 * customerNumber) * 23, 0))
            ' A customer number below 3578 makes this negative. Hex then gives the
            ' two's-complement form, and ParseHexInt reads that back as the same negative number.
            Dim offsetCode As Object = Hex(customerNumber - 3578)
            BuildExportCode = PadToFiftyChars(scaledValue & StringTable.GetString(-1645770005) & ratingCode & StringTable.GetString(-1645770005) & datumCode & StringTable.GetString(-1645770005) & scaleCode & StringTable.GetString(-1645770005) & StringTable.GetString(-1645803559) & StringTable.GetString(-1645770005) & offsetCode & StringTable.GetString(-1645803863) & My.Forms.mainform.DLLVersion)

        Catch ex As Exception
            MessageBox.Show(StringTable.GetString(-1645803567) & ex.Message, StringTable.GetString(-1645762597), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return (String.Empty)
        End Try

    End Function

    Public Function ParseHexInt(ByVal text As String) As Integer
        ' Throws FormatException on non-hex text. Eight-digit values with the top bit set come
        ' back negative; for example, FFFFFFFF gives -1.
        ParseHexInt = Convert.ToInt32(text, 16)
    End Function

    Public Function PadToFiftyChars(ByVal text As String) As String
        Dim padded As String

        padded = text
        ' Only shorter text is padded: a 45-character string gets five X characters, and longer
        ' text is returned unchanged.
        If padded.Length < 50 Then
            padded = padded.PadRight(50, "X"c)
        End If

        Return padded

    End Function

    Public Function RemoveSeparators(ByVal text As String) As String
        ' Removes every occurrence of one fixed string.
        RemoveSeparators = Replace(text, StringTable.GetString(-1645804535), String.Empty)
    End Function

    Public Function CalculateFactorByType(ByVal coefficient As Single, ByVal numerator As Single, ByVal denominator As Single, _
                             ByVal prandtl As Single, ByVal bulkViscosity As Single, ByVal wallViscosity As Single, _
                             ByVal correlation As String) As Single

        ' The three correlations differ only in the exponent on the bulk-to-wall viscosity ratio:
        ' -0.04, -0.195 or 0. Any other correlation name matches no case and returns 0. For
        ' example, coefficient 1, ratio 1 and Prandtl 8 give 8^(-1/3) = 0.5 in the third case.
        Select Case correlation
            Case StringTable.GetString(-1645761870)
                CalculateFactorByType = coefficient * (numerator / denominator) * prandtl ^ ((-1) / 3) * (bulkViscosity / wallViscosity) ^ (-0.04)
            Case StringTable.GetString(-1645761888)
                CalculateFactorByType = coefficient * (numerator / denominator) * prandtl ^ ((-1) / 3) * (bulkViscosity / wallViscosity) ^ (-0.195)
            Case StringTable.GetString(-1645761826)
                CalculateFactorByType = coefficient * (numerator / denominator) * prandtl ^ ((-1) / 3) * (bulkViscosity / wallViscosity) ^ (0)
        End Select

    End Function

    Public Function CalculateFrictionFactor(ByVal presDrop As Single, ByVal diameter As Single, ByVal density As Single, ByVal length As Single, ByVal passes As Integer, _
                       ByVal reynolds As Single, ByVal viscosity As Single, ByVal wallViscosity As Single) As Single

        Dim result As Single
        Dim exponent As Single
        ' Scales the pressure drop by 1000 before it is used; callers must not pre-scale it.
        presDrop *= 1000
        If reynolds <= 200 Then
            ' The exponent rises linearly to 0 at a Reynolds number of 200; for example, 100 gives
            ' -0.07. This keeps the result continuous where it switches to the flat exponent above
            ' 200. A Reynolds number of 0 divides by zero and yields Infinity.
            exponent = 0.0007 * reynolds - 0.14
        Else
            exponent = 0
        End If

        result = presDrop * diameter ^ 3 * density / (length * passes * reynolds ^ 2 * viscosity ^ 2) * (viscosity / wallViscosity) ^ exponent
        Return result

    End Function

    ''' <summary>
    ''' Every exception is swallowed by the empty Catch, so a network, XML or version-format error
    ''' shows nothing, even when showMessage is True.
    ''' </summary>
    Public Sub CheckForUpdates(ByVal showMessage As Boolean)
        Try

            Dim nodes As Xml.XmlNodeList

            Dim document As New Xml.XmlDocument
            Dim settings As New Xml.XmlReaderSettings
            ' The feed is read with DTD processing set to Ignore.
            settings.DtdProcessing = Xml.DtdProcessing.Ignore
            Using reader As Xml.XmlReader = Xml.XmlReader.Create(StringTable.GetString(-1645804543), settings)
                document.Load(reader)
            End Using
            ' can get the node by checking the name, specific node or other characteristic
            nodes = document.SelectNodes(StringTable.GetString(-1645804471))
            Dim node As Xml.XmlNode

            For Each node In nodes
                Dim latest As String()

                'get the version
                latest = node.Attributes.GetNamedItem(StringTable.GetString(-1645746974)).Value.Split("."c)

                ' The link and release notes are taken by position, as the second and third child
                ' nodes.
                Dim downloadLink As Object = node.ChildNodes.Item(1).InnerText
                Dim releaseNotes As Object = node.ChildNodes.Item(2).InnerText
                Dim current As String()

                With My.Application.Info.Version

                    current = New String() {.Major, .Minor, .Build, .Revision}
                End With

                If New Version(CInt(latest(0)), CInt(latest(1)), CInt(latest(2)), CInt(latest(3))) > New Version(CInt(current(0)), CInt(current(1)), CInt(current(2)), CInt(current(3))) Then
                    If MessageBox.Show(StringTable.GetString(-1645804440) & releaseNotes, StringTable.GetString(-1645804309), MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                        Dim downloadAddress As Uri = Nothing
                        ' Opens the download only when the text is an absolute http or https
                        ' address.
                        If TryGetWebAddress(CStr(downloadLink), downloadAddress) Then
                            System.Diagnostics.Process.Start(downloadAddress.AbsoluteUri)
                        End If
                    End If
                Else
                    ' The "no update" message appears only when the caller asks for it, so silent
                    ' checks stay silent.
                    If showMessage Then MessageBox.Show(StringTable.GetString(-1645804278), StringTable.GetString(-1645804309), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            Next
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' parsed is filled by Uri.TryCreate even when the scheme is then rejected. Relative addresses
    ''' and other schemes, such as file, return False.
    ''' </summary>
    Private Function TryGetWebAddress(ByVal address As String, ByRef parsed As Uri) As Boolean
        If Not Uri.TryCreate(address, UriKind.Absolute, parsed) Then
            Return False
        End If
        Return parsed.Scheme = Uri.UriSchemeHttp OrElse parsed.Scheme = Uri.UriSchemeHttps
    End Function

    Public Sub DoNothing(ByVal value)

    End Sub

    ''' <summary>
    ''' Uses the same two-point fit as CalculateViscosity but in Double, without rounding or unit
    ''' conversion. The earlier example gives about 6.99 at 30°C.
    ''' </summary>
    Public Function CalculateLogRatio(ByVal viscosity1, ByVal viscosity2, ByVal temperature1, ByVal temperature2, ByVal temperature) As Double
        Dim result, slope, intercept As Double
        If temperature1 - temperature2 = 0 Then
            temperature1 = temperature1 + 0.1
        End If
        slope = (Math.Log(viscosity1) - Math.Log(viscosity2)) / ((temperature1 + 273.15) ^ -1 - (temperature2 + 273.15) ^ -1)
        intercept = Math.Log(viscosity1) - slope / (temperature1 + 273.15)


        result = Math.E ^ (intercept + slope / (temperature + 273.15))

        Return result
    End Function

    Public Function NormalizeDecimalSeparator(ByVal text As String) As String
        Dim result As String, separator As String
        separator = System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator

        ' Replaces every occurrence of the culture's decimal separator. LocalizeDecimalSeparator
        ' reverses this, so the pair round-trips text between the culture format and the fixed
        ' form.
        text = Replace(text, separator, StringTable.GetString(-1645762911))
        result = text

        Return result
    End Function

    Public Function LocalizeDecimalSeparator(ByVal text As String) As String
        Dim result As String, separator As String
        separator = System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator

        text = Replace(text, StringTable.GetString(-1645762911), separator)
        result = text

        Return result
    End Function

    Public Function UsesCommaDecimal() As Boolean
        ' Returns True whenever the culture separator differs from the fixed string, whatever that
        ' separator is.
        If System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator <> StringTable.GetString(-1645762911) Then
            UsesCommaDecimal = True
        Else
            UsesCommaDecimal = False
        End If
    End Function

    ''' <summary>
    ''' Walks the text one character at a time by selecting it, so the visible selection moves and
    ''' SelectionChanged fires for each character. The work grows with the text length. Markup tags
    ''' are written only where colour, font, size, bold or italic change from the previous
    ''' character.
    ''' </summary>
    Public Function ConvertRichTextToMarkup(ByVal box As RichTextBox) As String

        ' An empty box returns at once and leaves the selection untouched.
        If box.Text.Length = 0 Then
            Return String.Empty
        End If

        Dim selectionStart, selectionLength As Long, markup, colorName As String, isBold, isItalic As Boolean, fontName As String, fontSize As Single

        selectionStart = 0
        selectionLength = box.TextLength
        ' The first character's formatting goes into the opening header, and the loop below starts
        ' at the second character.
        box.Select(0, 1) 'select the first character

        markup = StringTable.GetString(-1645804164)

        ' A colour that is not a named known colour converts to the text "0".
        colorName = box.SelectionColor.ToKnownColor.ToString
        isBold = box.SelectionFont.Bold
        isItalic = box.SelectionFont.Italic
        fontName = box.SelectionFont.FontFamily.Name
        ' Stored as Single, so a fractional size such as 8.25 compares equal to itself.
        fontSize = box.SelectionFont.Size

        markup = markup & StringTable.GetString(-1645804183) & fontName & StringTable.GetString(-1645804150) & fontSize & StringTable.GetString(-1645804098) & colorName & StringTable.GetString(-1645804128)

        If isBold Then
            markup = markup & StringTable.GetString(-1645804071)
        End If

        If isItalic Then
            markup = markup & StringTable.GetString(-1645804077)
        End If

        markup = markup & box.Text.Substring(0, 1)

        Dim position As Integer

        For position = 2 To box.Text.Length

            box.Select(position - 1, 1)
            ' The line-feed marker goes before the character itself, which is still appended
            ' below.
            If box.Text.Substring(position - 1, 1) = Convert.ToChar(10) Then
                markup = markup & StringTable.GetString(-1645804083)
            End If
            If box.SelectionColor.ToKnownColor.ToString <> colorName Or box.SelectionFont.FontFamily.Name <> fontName Or box.SelectionFont.Size <> fontSize Then
                markup = markup & StringTable.GetString(-1645804040) & box.SelectionFont.FontFamily.Name & StringTable.GetString(-1645804150) & box.SelectionFont.Size & StringTable.GetString(-1645804098) & box.SelectionColor.ToKnownColor.ToString & StringTable.GetString(-1645804128)
            End If

            If box.SelectionFont.Bold <> isBold Then
                If box.SelectionFont.Bold = False Then
                    markup = markup & StringTable.GetString(-1645802992)
                Else
                    markup = markup & StringTable.GetString(-1645804071)
                End If
            End If

            If box.SelectionFont.Italic <> isItalic Then
                If box.SelectionFont.Italic = False Then
                    markup = markup & StringTable.GetString(-1645802997)
                Else
                    markup = markup & StringTable.GetString(-1645804077)
                End If
            End If

            markup = markup & Mid(box.Text, position, 1)

            ' Storing the current state is what lets the next character be compared against this
            ' one.
            colorName = box.SelectionColor.ToKnownColor.ToString
            isBold = box.SelectionFont.Bold
            isItalic = box.SelectionFont.Italic
            fontName = box.SelectionFont.FontFamily.Name
            fontSize = box.SelectionFont.Size
        Next

        markup = markup & StringTable.GetString(-1645803002)

        ' Ends with the whole text selected, start 0 and length TextLength.
        box.Select(selectionStart, selectionLength)

        Return markup


    End Function


    ''' <summary>
    ''' Both arrays are Nothing until a caller assigns them.
    ''' </summary>
    Public Structure SampleBuffer
        Dim Inputs() As Single
        Dim Outputs() As Single

    End Structure

End Module
