Partial Public Class calcform

    ''' <summary>
    ''' True once the case has been edited since it was last saved; closing then asks to save.
    ''' </summary>
    Private _changesMade As Boolean

    ''' <summary>
    ''' EditLabelValue, FormatTaggedControls and OnFieldLeave take this text out of a control's name
    ''' and add "_" to find the paired value box. No box is named so: the value boxes carry the names
    ''' ParseInputValues compares, and none of those ends in "_", so these pairings find nothing.
    ''' </summary>
    Private Const Prefix As String = "Units"

    ''' <summary>
    ''' Controls that the code sets but that this window does not show.
    ''' </summary>
    Private ReadOnly TESTRUN_ToolStrip As New ToolStrip()
    Private ReadOnly ButtonInstr_Wall_Temp As New Button()
    Private ReadOnly Label_Inlet_Outlet_Tubeside As New Label()
    Private ReadOnly CheckBox_InOut_TubesideHTC As New CheckBox()

    ''' <summary>
    ''' The helper process that some pages switch on while Utilities.HasChecked is set.
    ''' </summary>
    Private ReadOnly ProcessMonitor As New HelperProcessSwitch()

    ''' <summary>
    ''' The window's calculation engine; ImageListProvider, calc and mycalc are this one instance.
    ''' </summary>
    Friend ReadOnly Property GetImageListProvider As ImageListProvider
        Get
            Return ImageListProvider
        End Get
    End Property

    ' Other names the code uses for the controls that InitializeComponent creates.

    Friend ReadOnly Property txbxReynPrandtlNusselt As TextBox
        Get
            Return hitranpartnumTxt
        End Get
    End Property

    Friend ReadOnly Property rbtnSI As CheckBox
        Get
            Return RatingModeChk
        End Get
    End Property

    Friend ReadOnly Property ErrProvInputData As ErrorProvider
        Get
            Return ErrorProvider1
        End Get
    End Property

    Friend ReadOnly Property ptc_error_provider As ErrorProvider
        Get
            Return ErrorProvider1
        End Get
    End Property

    Friend ReadOnly Property NewTreeView As TreeView
        Get
            Return TreeView1
        End Get
    End Property

    Friend ReadOnly Property GetChartToolTip As ToolTip
        Get
            Return ToolTip1
        End Get
    End Property

    Friend ReadOnly Property GetChartInfoLabel As Button
        Get
            Return ShrinkMenuCmd
        End Get
    End Property

    Friend ReadOnly Property GetChartSplitter As SplitContainer
        Get
            Return SplitContainer1
        End Get
    End Property

    Friend ReadOnly Property SpecificationTabControl As TabControl
        Get
            Return TabControl1
        End Get
    End Property

    Friend ReadOnly Property GetChartHost As TabPage
        Get
            Return CalcTab
        End Get
    End Property

    Friend ReadOnly Property HtcUnit As Label
        Get
            Return TubesideHTCCalcUnitsLbl
        End Get
    End Property

    Friend ReadOnly Property HtcUnitLabel As Label
        Get
            Return TubesideHTCCalcUnitsLbl
        End Get
    End Property

    Friend ReadOnly Property GetResultsTextBox As TextBox
        Get
            Return RecommendationsTxt
        End Get
    End Property

    Friend ReadOnly Property PressureUnit As Label
        Get
            Return PressureDropCalcUnitsLbl
        End Get
    End Property

    Friend ReadOnly Property PressureUnitLabel As Label
        Get
            Return PressureDropCalcUnitsLbl
        End Get
    End Property

    Friend ReadOnly Property ValueMaxPresDrop As ComboBox
        Get
            Return MaxDisplayedPresCombo
        End Get
    End Property

    Friend ReadOnly Property TextBox_BundleType As ComboBox
        Get
            Return BundleTypeCombo
        End Get
    End Property

    Friend ReadOnly Property ComboBox_Normal_Total_Tubes_Bundle As TextBox
        Get
            Return TotalTubesPerBundleTxt
        End Get
    End Property

    Friend ReadOnly Property ptc_number_tubes_bundle As TextBox
        Get
            Return TotalTubesPerBundleTxt
        End Get
    End Property

    Friend ReadOnly Property ptc_tube_thk As TextBox
        Get
            Return WallThicknessTxt
        End Get
    End Property

    Friend ReadOnly Property ptc_tube_length As TextBox
        Get
            Return TubeLengthTxt
        End Get
    End Property

    Friend ReadOnly Property NumberComboBox_TubePassBundle As TextBox
        Get
            Return NoTubePassPerBundleTxt
        End Get
    End Property

    Friend ReadOnly Property ptc_num_passes As TextBox
        Get
            Return NoTubePassPerBundleTxt
        End Get
    End Property

    Friend ReadOnly Property ptc_tube_od As TextBox
        Get
            Return TubeODTxt
        End Get
    End Property

    Friend ReadOnly Property TextBox_Shellside_FlowDirection As ComboBox
        Get
            Return shellsideFlowCombobox
        End Get
    End Property

    Friend ReadOnly Property ptc_nozzle_pressure_drop As TextBox
        Get
            Return nozzlePresDropTubesideTxt
        End Get
    End Property

    Friend ReadOnly Property txbxProcessOptOutletWallTemp As TextBox
        Get
            Return outletWallTempTxt
        End Get
    End Property

    Friend ReadOnly Property ptc_units_tube_od As Label
        Get
            Return TubeODUnitsLbl
        End Get
    End Property

    ''' <summary>
    ''' Switches the helper process on and off as the pages ask.
    ''' </summary>
    Private NotInheritable Class HelperProcessSwitch

        Public Property IsOn As Boolean

        Public Sub ToggleHelperProcess(ByVal turnOn As Boolean)
            IsOn = turnOn
        End Sub
    End Class
End Class
