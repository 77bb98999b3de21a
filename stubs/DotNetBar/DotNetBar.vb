' Stand-in for DevComponents DotNetBar, which no registry here serves. Each control subclasses the
' plain Windows Forms class it acts as, with only the members that BounceDetector calls. Style-only
' properties just keep their value; markup tags in texts are dropped from what is shown.
Imports System.ComponentModel
Imports System.Text.RegularExpressions

Namespace DevComponents.DotNetBar

    Public Enum eCornerType
        Square
        Rounded
    End Enum
    Public Enum eStyleBorderType
        None
        Solid
    End Enum
    Public Enum eStyleTextAlignment
        Near
        Center
    End Enum
    Public Enum eDotNetBarStyle
        Office2007
        Metro
        StyleManagerControlled
    End Enum
    Public Enum eColorSchemePart
        None
        BarBackground
        BarBackground2
        BarDockedBorder
        ItemText
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
    End Enum
    Public Enum eButtonStyle
        [Default]
        ImageAndText
    End Enum
    Public Enum eButtonColor
        BlueOrb
        BlueWithBackground
        Magenta
        OrangeWithBackground
    End Enum
    Public Enum eCheckBoxStyle
        CheckBox
        RadioButton
    End Enum
    Public Enum eOrientation
        Horizontal
        Vertical
    End Enum

    Friend Module Markup
        ''' <summary>Text with its markup tags dropped; a line break tag becomes a new line.</summary>
        Function Plain(ByVal text As String) As String
            If text Is Nothing Then Return Nothing
            Return Regex.Replace(Regex.Replace(text, "<br\s*/?>", vbCrLf, RegexOptions.IgnoreCase), "<[^>]*>", "")
        End Function
    End Module

    ''' <summary>Look of a control; the values are only kept.</summary>
    Public Class ElementStyle
        Public Property [Class] As String
        Public Property CornerType As eCornerType
        Public Property CornerDiameter As Integer
        Public Property WordWrap As Boolean
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderTop As eStyleBorderType
        Public Property BorderTopColor As Color
        Public Property BorderBottomWidth As Integer
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property BorderTopWidth As Integer
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BorderColorSchemePart As eColorSchemePart
        Public Property TextColorSchemePart As eColorSchemePart
        Public Property BackColorGradientAngle As Integer
        Public Property TextAlignment As eStyleTextAlignment
        Public Property TextLineAlignment As eStyleTextAlignment
    End Class

    Public Class ShapeDescriptor
    End Class

    Public Class RoundRectangleShapeDescriptor
        Inherits ShapeDescriptor
        ''' <summary>
        ''' cornerSize is ignored and ButtonX.Shape is never read, so buttons keep the square
        ''' corners of a plain Button, whereas DotNetBar draws them rounded.
        ''' </summary>
        Public Sub New(ByVal cornerSize As Integer)
        End Sub
    End Class

    ''' <summary>Scales its client area as its controls: Mono scales the whole window with the border
    ''' that it guesses before the window exists, so the bottom of a scaled form was cut off.</summary>
    Public Class Office2007Form
        Inherits Form
        Protected Overrides Sub ScaleControl(ByVal factor As SizeF, ByVal specified As BoundsSpecified)
            Dim client As Size = ClientSize
            MyBase.ScaleControl(factor, specified)
            ClientSize = New Size(CInt(client.Width * factor.Width), CInt(client.Height * factor.Height))
        End Sub
    End Class

    Public Class LabelX
        Inherits Label
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle
        Public Property WordWrap As Boolean
        Public Property PaddingLeft As Integer
            Get
                Return Padding.Left
            End Get
            Set(ByVal value As Integer)
                Padding = New Padding(value, Padding.Top, Padding.Right, Padding.Bottom)
            End Set
        End Property
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                MyBase.Text = Plain(value)
            End Set
        End Property
    End Class

    Public Class ButtonX
        Inherits Button
        Public Property ColorTable As eButtonColor
        Public Property Shape As ShapeDescriptor
        Public Property Style As eDotNetBarStyle
        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(ByVal value As Color)
                ForeColor = value
            End Set
        End Property
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                MyBase.Text = Plain(value)
            End Set
        End Property
    End Class

    ''' <summary>Raises Executed when a ButtonItem bound to it is clicked.</summary>
    Public Class Command
        Inherits Component
        Public Event Executed As EventHandler
        Public Property Name As String
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
        Public Sub Execute(ByVal sender As Object)
            RaiseEvent Executed(sender, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>An item of a bar or panel; its sub-items drop down from it.</summary>
    Public Class BaseItem
        Inherits ToolStripMenuItem
        Public Property BeginGroup As Boolean
        Public Property Stretch As Boolean
        Public ReadOnly Property SubItems As ToolStripItemCollection
            Get
                Return DropDownItems
            End Get
        End Property
        Public Property Tooltip As String
            Get
                Return ToolTipText
            End Get
            Set(ByVal value As String)
                ToolTipText = value
            End Set
        End Property
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                MyBase.Text = Plain(value)
            End Set
        End Property
    End Class

    Public Class ButtonItem
        Inherits BaseItem
        Public Property AutoExpandOnClick As Boolean
        Public Property ButtonStyle As eButtonStyle
        Public Property SplitButton As Boolean
        Public Property Command As Command
        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            If Command IsNot Nothing Then Command.Execute(Me)
        End Sub
    End Class

    Public Class LabelItem
        Inherits BaseItem
        Public Sub New()
            ' Disabled so that clicking does nothing, which makes ToolStrip draw the text greyed.
            ' DotNetBar's LabelItem shows as ordinary label text.
            Enabled = False
        End Sub
    End Class

    ''' <summary>Shows its state as a tick box image, which a plain ToolStrip does not draw.</summary>
    Public Class CheckBoxItem
        Inherits BaseItem
        Public Sub New()
            CheckOnClick = True
            ImageScaling = ToolStripItemImageScaling.None
            OnCheckedChanged(EventArgs.Empty)
        End Sub
        Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
            Dim box As New Bitmap(13, 13)
            Using g As Graphics = Graphics.FromImage(box)
                ControlPaint.DrawCheckBox(g, 0, 0, 13, 13, If(Checked, ButtonState.Checked, ButtonState.Normal) Or ButtonState.Flat)
            End Using
            Image = box
            MyBase.OnCheckedChanged(e)
        End Sub
    End Class

    Public Class Bar
        Inherits ToolStrip
        Implements ISupportInitialize
        Public Property AntiAlias As Boolean
        Public Property RoundCorners As Boolean
        Public Property Style As eDotNetBarStyle
        Public Sub New()
            MyBase.New(New ToolStripItem() {})
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Hidden at run time; gives controls a right-click menu of an item's sub-items.</summary>
    Public Class ContextMenuBar
        Inherits Bar
        Public Sub New()
            Visible = False
        End Sub
        Public Sub SetContextMenuEx(ByVal control As Control, ByVal item As BaseItem)
            AddHandler control.MouseUp, Sub(sender As Object, e As MouseEventArgs)
                                            If e.Button = MouseButtons.Right Then item.DropDown.Show(control, e.Location)
                                        End Sub
        End Sub
    End Class

    ''' <summary>Lists LabelItem and CheckBoxItem items one under another, in its designed size; items
    ''' that don't fit start a next column instead of an overflow menu.</summary>
    Public Class ItemPanel
        Inherits ToolStrip
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property ContainerControlProcessDialogKey As Boolean
        Public Property LayoutOrientation As eOrientation
        Public Property LicenseKey As String
        Public Property MultiLine As Boolean
        Public Property Style As eDotNetBarStyle
        Public Sub New()
            MyBase.New(New ToolStripItem() {})
            Dock = DockStyle.None
            AutoSize = False
            LayoutStyle = ToolStripLayoutStyle.Flow
            CType(LayoutSettings, FlowLayoutSettings).FlowDirection = FlowDirection.TopDown
            GripStyle = ToolStripGripStyle.Hidden
        End Sub
    End Class

    ''' <summary>
    ''' Has no members, so nothing pops up in this stub. DotNetBar's BalloonTip shows balloon tips
    ''' over controls.
    ''' </summary>
    Public Class BalloonTip
        Inherits Component
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Metro
    ''' <summary>
    ''' Keeps the system's own window frame, while DotNetBar's MetroForm draws its own flat caption
    ''' and border.
    ''' </summary>
    Public Class MetroForm
        Inherits DevComponents.DotNetBar.Office2007Form
    End Class
End Namespace

Namespace DevComponents.DotNetBar.Controls

    Public Class GroupPanel
        Inherits GroupBox
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public ReadOnly Property Style As New ElementStyle
        Public ReadOnly Property StyleMouseDown As New ElementStyle
        Public ReadOnly Property StyleMouseOver As New ElementStyle
    End Class

    Public Class ReflectionLabel
        Inherits LabelX
    End Class

    ''' <summary>A check box; with the RadioButton style, checking it unchecks its radio-style
    ''' siblings and clicking it again keeps it checked.</summary>
    Public Class CheckBoxX
        Inherits CheckBox
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property CheckBoxStyle As eCheckBoxStyle
        Public Property CheckValue As Object
        Public Property Style As eDotNetBarStyle
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                MyBase.Text = Plain(value)
            End Set
        End Property
        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            If CheckBoxStyle = eCheckBoxStyle.RadioButton AndAlso Checked Then Return
            MyBase.OnClick(e)
        End Sub
        Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
            If Checked AndAlso CheckBoxStyle = eCheckBoxStyle.RadioButton AndAlso Parent IsNot Nothing Then
                For Each c As Control In Parent.Controls
                    Dim other As CheckBoxX = TryCast(c, CheckBoxX)
                    If other IsNot Nothing AndAlso other IsNot Me AndAlso other.CheckBoxStyle = eCheckBoxStyle.RadioButton Then other.Checked = False
                Next
            End If
            MyBase.OnCheckedChanged(e)
        End Sub
    End Class

    Public Class TextBoxX
        Inherits TextBox
        Public ReadOnly Property Border As New ElementStyle
    End Class

    Public Class ListViewEx
        Inherits ListView
        Public ReadOnly Property Border As New ElementStyle
    End Class

    ''' <summary>Has no row for adding: under Mono, a grid with one loses the rows of its bound list.
    ''' An empty cell shows its column's NullValue text, which Mono neither draws nor makes clickable.</summary>
    Public Class DataGridViewX
        Inherits DataGridView
        Public Sub New()
            AllowUserToAddRows = False
        End Sub
        Protected Overrides Sub OnCellFormatting(ByVal e As DataGridViewCellFormattingEventArgs)
            MyBase.OnCellFormatting(e)
            If e.ColumnIndex >= 0 AndAlso (e.Value Is Nothing OrElse IsDBNull(e.Value)) AndAlso TypeOf Columns(e.ColumnIndex).DefaultCellStyle.NullValue Is String Then
                e.Value = Columns(e.ColumnIndex).DefaultCellStyle.NullValue
                e.FormattingApplied = True
            End If
        End Sub
    End Class

    Public Class DataGridViewButtonXColumn
        Inherits DataGridViewButtonColumn
        Public Property ShowSubItems As Boolean
        Public Property Style As eDotNetBarStyle
    End Class

End Namespace

Namespace DevComponents.Editors
    ''' <summary>A whole number without small bounds: ports, 0 and negatives all fit.</summary>
    Public Class IntegerInput
        Inherits NumericUpDown
        Public ReadOnly Property BackgroundStyle As New DevComponents.DotNetBar.ElementStyle
        ''' <summary>
        ''' Only kept: the NumericUpDown arrows always show, while DotNetBar's IntegerInput shows
        ''' its up-down buttons only when this is True.
        ''' </summary>
        Public Property ShowUpDown As Boolean
        Public Sub New()
            Minimum = Integer.MinValue
            Maximum = Integer.MaxValue
        End Sub
        Public Shadows Property Value As Integer
            Get
                Return CInt(MyBase.Value)
            End Get
            Set(ByVal v As Integer)
                MyBase.Value = v
            End Set
        End Property
    End Class
End Namespace

Namespace DevComponents.DotNetBar.Controls
    Public Class ComboBoxEx
        Inherits ComboBox
        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
        End Sub
    End Class
End Namespace
