' Stand-in for the Krypton Toolkit (namespace ComponentFactory.Krypton.Toolkit), which no package
' registry here serves. Each type is a thin Windows Forms control with only the members that the
' program's files call; the palette modes are plain colour schemes.

Namespace ComponentFactory.Krypton.Toolkit

    Public Enum PaletteModeManager
        ProfessionalSystem
        ProfessionalOffice2003
        Office2007Blue
        Office2007Silver
        Office2007Black
        Office2010Blue
        Office2010Silver
        Office2010Black
        SparkleBlue
        SparkleOrange
        SparklePurple
    End Enum

    Public Enum PaletteBackStyle
        GridBackgroundSheet = 4
        ButtonFormClose = 27
    End Enum

    Public Enum LabelStyle
        NormalControl
        BoldControl
        BoldPanel
    End Enum

    Public Enum HeaderStyle
        Primary
        Secondary
    End Enum

    ''' <summary>Named by an Imports line of the program; it has no members there.</summary>
    Public Class KryptonCommand
    End Class

    ''' <summary>Text, ExtraText and Image shown on the control that owns them.</summary>
    Public Class ContentValues
        Private ReadOnly _owner As Control
        Private _extra As String = ""

        Friend Sub New(ByVal owner As Control)
            _owner = owner
        End Sub

        Public Property Text() As String
            Get
                Return _owner.Text.Split(ControlChars.Lf)(0)
            End Get
            Set(ByVal value As String)
                _owner.Text = If(_extra = "", value, value & ControlChars.Lf & _extra)
            End Set
        End Property

        Public Property ExtraText() As String
            Get
                Return _extra
            End Get
            Set(ByVal value As String)
                Dim main As String = Text
                _extra = value
                Text = main
            End Set
        End Property

        Public Property Image() As Image
            Get
                Return CObj(_owner).Image
            End Get
            Set(ByVal value As Image)
                CObj(_owner).Image = value
                CObj(_owner).ImageAlign = ContentAlignment.MiddleLeft
                CObj(_owner).TextAlign = ContentAlignment.MiddleRight
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Raises Load once per form, as Windows Forms does on Windows: Mono raises it again each time it
    ''' makes the window anew, as a change of ShowInTaskbar does. The forms' Handles Me.Load clauses
    ''' bind to this class's Load.
    ''' </summary>
    Public Class KryptonForm
        Inherits Form

        Public Shadows Event Load As EventHandler
        Private _loaded As Boolean

        ' The designers' layouts stand as drawn: the panels of header groups and their anchored
        ' children would not keep their places through a second scaling.
        Protected Overrides Sub ScaleControl(ByVal factor As SizeF, ByVal specified As BoundsSpecified)
        End Sub

        Protected Overrides ReadOnly Property ScaleChildren As Boolean
            Get
                Return False
            End Get
        End Property

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            MyBase.OnLoad(e)
            If _loaded Then Return
            _loaded = True
            KryptonManager.Paint(Me)
            RaiseEvent Load(Me, e)
        End Sub
    End Class

    Public Class KryptonPanel
        Inherits Panel
        Implements System.ComponentModel.ISupportInitialize

        Public Property PanelBackStyle As PaletteBackStyle

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class HeaderValues
        Private ReadOnly _header As Label

        Friend Sub New(ByVal header As Label)
            _header = header
        End Sub

        Public Property Heading() As String
            Get
                Return _header.Text
            End Get
            Set(ByVal value As String)
                _header.Text = value
            End Set
        End Property

        Public Property Image() As Image
            Get
                Return _header.Image
            End Get
            Set(ByVal value As Image)
                _header.Image = value
            End Set
        End Property
    End Class

    ''' <summary>A header line above Panel, which holds the child controls.</summary>
    Public Class KryptonHeaderGroup
        Inherits System.Windows.Forms.Panel
        Implements System.ComponentModel.ISupportInitialize

        Friend ReadOnly Header As New Label With {.Dock = DockStyle.Top, .Height = 24, .Font = New Font(SystemFonts.DefaultFont, FontStyle.Bold), .ImageAlign = ContentAlignment.MiddleLeft, .TextAlign = ContentAlignment.MiddleLeft, .Padding = New Padding(20, 0, 0, 0)}
        Public ReadOnly Property Panel As New KryptonPanel
        Public ReadOnly Property ValuesPrimary As HeaderValues
        Public Property HeaderStylePrimary As HeaderStyle
        Public Property HeaderVisibleSecondary As Boolean

        Public Sub New()
            ValuesPrimary = New HeaderValues(Header)
            BorderStyle = BorderStyle.FixedSingle
            Controls.Add(Panel)
            Controls.Add(Header)
        End Sub

        ' Panel follows the size at once, not at the next layout, so that the children the designer
        ' places in it afterwards anchor to its final size.
        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            Panel.SetBounds(0, Header.Height, ClientSize.Width, Math.Max(0, ClientSize.Height - Header.Height))
            MyBase.OnResize(e)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class KryptonButton
        Inherits Button

        Public ReadOnly Property Values As ContentValues

        Public Sub New()
            Values = New ContentValues(Me)
            TextImageRelation = TextImageRelation.ImageBeforeText
        End Sub
    End Class

    Public Class KryptonLabel
        Inherits Label

        Public ReadOnly Property Values As ContentValues

        Public Sub New()
            Values = New ContentValues(Me)
            AutoSize = True
        End Sub

        Public WriteOnly Property LabelStyle As LabelStyle
            Set(ByVal value As LabelStyle)
                Font = New Font(Font, If(value = Toolkit.LabelStyle.NormalControl, FontStyle.Regular, FontStyle.Bold))
            End Set
        End Property
    End Class

    ''' <summary>A label that raises LinkClicked when it is clicked.</summary>
    Public Class KryptonLinkLabel
        Inherits KryptonLabel

        Public Event LinkClicked As EventHandler

        Public Sub New()
            ForeColor = Color.Blue
            Cursor = Cursors.Hand
        End Sub

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            RaiseEvent LinkClicked(Me, e)
        End Sub
    End Class

    Public Class KryptonCheckBox
        Inherits CheckBox

        Public ReadOnly Property Values As ContentValues

        Public Sub New()
            Values = New ContentValues(Me)
            AutoSize = True
        End Sub
    End Class

    Public Class KryptonRadioButton
        Inherits RadioButton

        Public ReadOnly Property Values As ContentValues

        Public Sub New()
            Values = New ContentValues(Me)
        End Sub
    End Class

    ''' <summary>A thin line.</summary>
    Public Class KryptonBorderEdge
        Inherits Control

        Public Sub New()
            BackColor = SystemColors.ControlDark
        End Sub
    End Class

    Public Class KryptonComboBox
        Inherits ComboBox
        Implements System.ComponentModel.ISupportInitialize

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>An entry of a KryptonListBox, shown and sorted by its ShortText.</summary>
    Public Class KryptonListItem
        Public Property ShortText As String = ""

        Public Overrides Function ToString() As String
            Return ShortText
        End Function
    End Class

    Public Class KryptonListBox
        Inherits ListBox
    End Class

    Public Class KryptonNumericUpDown
        Inherits NumericUpDown

        ' Kept but not applied: Mono draws right-aligned text under the spin buttons.
        Public Shadows Property TextAlign As HorizontalAlignment
    End Class

    Public Class KryptonDateTimePicker
        Inherits DateTimePicker

        Public Property CalendarTodayDate As Date
    End Class

    Public Class KryptonTextBox
        Inherits TextBox
    End Class

    Public NotInheritable Class KryptonMessageBox
        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
    End Class

    ''' <summary>
    ''' GlobalPaletteMode is one setting for the whole program: setting it recolours every open
    ''' Krypton form, and forms opened later take it when they load.
    ''' </summary>
    Public Class KryptonManager
        Inherits System.ComponentModel.Component

        Private Shared _mode As PaletteModeManager = PaletteModeManager.Office2010Blue

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public Property GlobalPaletteMode As PaletteModeManager
            Get
                Return _mode
            End Get
            Set(ByVal value As PaletteModeManager)
                _mode = value
                For Each open As Form In Application.OpenForms
                    If TypeOf open Is KryptonForm Then Paint(open)
                Next
            End Set
        End Property

        ''' <summary>Back colour and header colour of each palette mode.</summary>
        Friend Shared Function Scheme() As Color()
            Select Case _mode
                Case PaletteModeManager.ProfessionalSystem : Return {SystemColors.Control, SystemColors.ControlLight}
                Case PaletteModeManager.ProfessionalOffice2003 : Return {Color.FromArgb(195, 218, 249), Color.FromArgb(158, 190, 245)}
                Case PaletteModeManager.Office2007Blue : Return {Color.FromArgb(191, 219, 255), Color.FromArgb(101, 147, 207)}
                Case PaletteModeManager.Office2007Silver : Return {Color.FromArgb(208, 212, 221), Color.FromArgb(160, 167, 182)}
                Case PaletteModeManager.Office2007Black : Return {Color.FromArgb(83, 83, 83), Color.FromArgb(45, 45, 45)}
                Case PaletteModeManager.Office2010Blue : Return {Color.FromArgb(207, 221, 238), Color.FromArgb(165, 191, 225)}
                Case PaletteModeManager.Office2010Silver : Return {Color.FromArgb(233, 237, 241), Color.FromArgb(196, 202, 209)}
                Case PaletteModeManager.Office2010Black : Return {Color.FromArgb(113, 113, 113), Color.FromArgb(70, 70, 70)}
                Case PaletteModeManager.SparkleBlue : Return {Color.FromArgb(166, 190, 224), Color.FromArgb(51, 84, 140)}
                Case PaletteModeManager.SparkleOrange : Return {Color.FromArgb(250, 213, 160), Color.FromArgb(220, 120, 40)}
                Case Else : Return {Color.FromArgb(212, 196, 230), Color.FromArgb(112, 70, 160)}
            End Select
        End Function

        Friend Shared Sub Paint(ByVal target As Control)
            Dim colours As Color() = Scheme()
            If TypeOf target Is KryptonForm OrElse TypeOf target Is KryptonPanel Then target.BackColor = colours(0)
            If TypeOf target Is KryptonHeaderGroup Then CType(target, KryptonHeaderGroup).Header.BackColor = colours(1)
            For Each child As Control In target.Controls
                Paint(child)
            Next
        End Sub
    End Class

End Namespace
