' Stand-in for the Krypton Toolkit (ComponentFactory.Krypton.Toolkit), which no package registry
' here serves: the controls the program uses, built on the standard Windows Forms controls, with
' only the members the program's files call. Values.Text is the control's Text, Values.Image its
' Image, the short-text font its Font and TextH/TextV its TextAlign.
Namespace ComponentFactory.Krypton.Toolkit

    Public Enum PaletteModeManager
        ProfessionalSystem
        ProfessionalOffice2003
        Office2010Blue
        Office2010Silver
        Office2010Black
        Office2013
        Office2013White
        SparkleBlue
        SparkleOrange
        SparklePurple
    End Enum

    Public Enum PaletteRelativeAlign
        Inherit = -1
        Near = 0
        Center = 1
        Centre = 1
        Far = 2
    End Enum

    Public Enum InheritBool
        Inherit
        [True]
        [False]
    End Enum

    Public Enum LabelStyle
        NormalPanel
        BoldPanel
        BoldControl
        TitleControl
        AlternatePanel
    End Enum

    Public Enum ButtonStyle
        Standalone
        LowProfile
    End Enum

    Public Enum PaletteImageStyle
        Inherit
        TileFlipXY
    End Enum

    Public Enum HeaderStyle
        Form
        Calendar
    End Enum

    Public Enum SeparatorStyle
        LowProfile
        HighProfile
    End Enum

    Public Enum PaletteBackStyle
        GridBackgroundSheet = 50
    End Enum

    Public Enum DataGridViewStyle
        Mixed
    End Enum

    Public Enum GridStyle
        Sheet
    End Enum

    ''' <summary>Text, heading, image and extra text of a control.</summary>
    Public Class ContentValues
        Private ReadOnly Owner As Control
        Private ImageValue As Image

        Public Sub New(ByVal owner As Control)
            Me.Owner = owner
        End Sub

        Public Property ExtraText As String

        Public Property Text As String
            Get
                Return Owner.Text
            End Get
            Set(ByVal value As String)
                Owner.Text = value
            End Set
        End Property

        Public Property Heading As String
            Get
                Return Owner.Text
            End Get
            Set(ByVal value As String)
                Owner.Text = value
            End Set
        End Property

        Public Property Image As Image
            Get
                Return ImageValue
            End Get
            Set(ByVal value As Image)
                ImageValue = value
                If TypeOf Owner Is Label Then CType(Owner, Label).Image = value
                If TypeOf Owner Is ButtonBase Then CType(Owner, ButtonBase).Image = value
            End Set
        End Property
    End Class

    ''' <summary>Font and alignment of a text; the short text of a label or button sets its TextAlign.</summary>
    Public Class PaletteContentText
        Private ReadOnly Owner As Control
        Private ReadOnly Aligns As Boolean
        Private HValue As PaletteRelativeAlign = PaletteRelativeAlign.Inherit
        Private VValue As PaletteRelativeAlign = PaletteRelativeAlign.Inherit

        Public Sub New(ByVal owner As Control, ByVal aligns As Boolean)
            Me.Owner = owner
            Me.Aligns = aligns
        End Sub

        Public Property MultiLine As InheritBool
        Public Property MultiLineH As PaletteRelativeAlign
        Public Property ImageStyle As PaletteImageStyle

        Public Property Font As Font
            Get
                Return Owner.Font
            End Get
            Set(ByVal value As Font)
                Owner.Font = value
            End Set
        End Property

        Public Property TextH As PaletteRelativeAlign
            Get
                Return HValue
            End Get
            Set(ByVal value As PaletteRelativeAlign)
                HValue = value
                Align()
            End Set
        End Property

        Public Property TextV As PaletteRelativeAlign
            Get
                Return VValue
            End Get
            Set(ByVal value As PaletteRelativeAlign)
                VValue = value
                Align()
            End Set
        End Property

        Private Sub Align()
            If Not Aligns Then Exit Sub
            Dim h As Integer = If(HValue = PaletteRelativeAlign.Inherit, 1, HValue)
            Dim v As Integer = If(VValue = PaletteRelativeAlign.Inherit, 1, VValue)
            ' ContentAlignment holds one bit a cell: TopLeft 1, TopCenter 2 ... BottomRight 1024.
            Dim a As ContentAlignment = CType(1 << (h + 4 * v), ContentAlignment)
            If TypeOf Owner Is Label Then CType(Owner, Label).TextAlign = a
            If TypeOf Owner Is ButtonBase Then CType(Owner, ButtonBase).TextAlign = a
        End Sub
    End Class

    Public Class PaletteImage
        Public Property ImageH As PaletteRelativeAlign
        Public Property ImageV As PaletteRelativeAlign
    End Class

    Public Class PaletteBack
        Public Property ImageStyle As PaletteImageStyle
    End Class

    Public Class PaletteContent
        Public ReadOnly ShortText As PaletteContentText
        Public ReadOnly LongText As PaletteContentText
        Public ReadOnly Image As New PaletteImage
        Private ReadOnly Owner As Control

        Public Sub New(ByVal owner As Control)
            Me.Owner = owner
            ShortText = New PaletteContentText(owner, True)
            LongText = New PaletteContentText(owner, False)
        End Sub

        Public Property Font As Font
            Get
                Return Owner.Font
            End Get
            Set(ByVal value As Font)
                Owner.Font = value
            End Set
        End Property
    End Class

    ''' <summary>The look of a control in one state: its content, short text, image and back.</summary>
    Public Class PaletteState
        Public ReadOnly Content As PaletteContent
        Public ReadOnly ShortText As PaletteContentText
        Public ReadOnly Image As New PaletteImage
        Public ReadOnly Back As New PaletteBack

        Public Sub New(ByVal owner As Control)
            Content = New PaletteContent(owner)
            ShortText = Content.ShortText
        End Sub
    End Class

    ''' <summary>The images a check box or radio button shows in each state.</summary>
    Public Class CheckImages
        Public Property CheckedNormal As Image
        Public Property CheckedPressed As Image
        Public Property CheckedTracking As Image
        Public Property UncheckedNormal As Image
        Public Property UncheckedPressed As Image
        Public Property UncheckedTracking As Image
    End Class

    Public Class KryptonManager
        Inherits Component

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property GlobalPaletteMode As PaletteModeManager
    End Class

    Public Class KryptonForm
        Inherits Form
        Public Property HeaderStyle As HeaderStyle
    End Class

    Public Class KryptonPanel
        Inherits Panel
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class KryptonLabel
        Inherits Label
        Public ReadOnly Values As ContentValues
        Public ReadOnly StateCommon As PaletteState
        Public Property LabelStyle As LabelStyle

        Public Sub New()
            Values = New ContentValues(Me)
            StateCommon = New PaletteState(Me)
        End Sub
    End Class

    Public Class KryptonLinkLabel
        Inherits LinkLabel
        Public ReadOnly Values As ContentValues
        Public Property LabelStyle As LabelStyle

        Public Sub New()
            Values = New ContentValues(Me)
        End Sub
    End Class

    Public Class KryptonButton
        Inherits Button
        Public ReadOnly Values As ContentValues
        Public ReadOnly StateCommon As PaletteState
        Public ReadOnly StateNormal As PaletteState
        Public Property ButtonStyle As ButtonStyle

        Public Sub New()
            Values = New ContentValues(Me)
            StateCommon = New PaletteState(Me)
            StateNormal = New PaletteState(Me)
        End Sub
    End Class

    Public Class KryptonCheckButton
        Inherits CheckBox
        Public ReadOnly Values As ContentValues
        Public ReadOnly StateCommon As PaletteState

        Public Sub New()
            Appearance = Appearance.Button
            Values = New ContentValues(Me)
            StateCommon = New PaletteState(Me)
        End Sub
    End Class

    Public Class KryptonCheckBox
        Inherits CheckBox
        Public ReadOnly Values As ContentValues
        Public ReadOnly StateCommon As PaletteState
        Public ReadOnly Images As New CheckImages
        Public Property LabelStyle As LabelStyle

        Public Sub New()
            Values = New ContentValues(Me)
            StateCommon = New PaletteState(Me)
        End Sub
    End Class

    Public Class KryptonRadioButton
        Inherits RadioButton
        Public ReadOnly Values As ContentValues
        Public ReadOnly StateCommon As PaletteState
        Public ReadOnly Images As New CheckImages
        Public Property LabelStyle As LabelStyle

        Public Sub New()
            Values = New ContentValues(Me)
            StateCommon = New PaletteState(Me)
        End Sub
    End Class

    Public Class KryptonTextBox
        Inherits TextBox
        Public ReadOnly StateCommon As PaletteState

        Public Sub New()
            StateCommon = New PaletteState(Me)
        End Sub
    End Class

    Public Class KryptonComboBox
        Inherits ComboBox
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A group box whose children go in its client Panel.</summary>
    Public Class KryptonGroupBox
        Inherits GroupBox
        Implements ISupportInitialize
        Public ReadOnly Panel As New KryptonPanel
        Public ReadOnly Values As ContentValues
        Public Property CaptionStyle As LabelStyle

        Public Sub New()
            Values = New ContentValues(Me)
            Panel.Dock = DockStyle.Fill
            Controls.Add(Panel)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A split container whose Panel1 and Panel2 are panels filling the two halves.</summary>
    Public Class KryptonSplitContainer
        Inherits SplitContainer
        Implements ISupportInitialize
        Public Shadows ReadOnly Panel1 As New KryptonPanel
        Public Shadows ReadOnly Panel2 As New KryptonPanel
        Public Property SeparatorStyle As SeparatorStyle

        Public Sub New()
            Panel1.Dock = DockStyle.Fill
            Panel2.Dock = DockStyle.Fill
            MyBase.Panel1.Controls.Add(Panel1)
            MyBase.Panel2.Controls.Add(Panel2)
        End Sub

        Public Shadows Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Shadows Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class DataGridViewStyles
        Public Property Style As DataGridViewStyle
        Public Property StyleBackground As PaletteBackStyle
        Public Property StyleColumn As GridStyle
    End Class

    Public Class KryptonDataGridView
        Inherits DataGridView
        Public ReadOnly GridStyles As New DataGridViewStyles
    End Class

    ''' <summary>Keeps exactly one of its check buttons checked.</summary>
    Public Class KryptonCheckSet
        Inherits Component
        Implements ISupportInitialize
        Public ReadOnly CheckButtons As New CheckButtonList(Me)
        Private Current As KryptonCheckButton
        Public Event CheckedButtonChanged As EventHandler

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property CheckedButton As KryptonCheckButton
            Get
                Return Current
            End Get
            Set(ByVal value As KryptonCheckButton)
                If value Is Current Then Exit Property
                Current = value
                For Each b As KryptonCheckButton In CheckButtons
                    b.Checked = b Is value
                Next
                RaiseEvent CheckedButtonChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Friend Sub ButtonChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim b As KryptonCheckButton = CType(sender, KryptonCheckButton)
            If b.Checked Then
                CheckedButton = b
            ElseIf b Is Current Then
                b.Checked = True
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class CheckButtonList
        Inherits List(Of KryptonCheckButton)
        Private ReadOnly Owner As KryptonCheckSet

        Public Sub New(ByVal owner As KryptonCheckSet)
            Me.Owner = owner
        End Sub

        Public Shadows Sub Add(ByVal button As KryptonCheckButton)
            MyBase.Add(button)
            AddHandler button.CheckedChanged, AddressOf Owner.ButtonChanged
        End Sub
    End Class

End Namespace
