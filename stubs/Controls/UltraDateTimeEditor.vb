' Stand-in for Infragistics.Win.UltraWinEditors.UltraDateTimeEditor, an editor library that no
' package registry serves. A Windows Forms date and time picker with the members the calculator
' calls: DateTime, ValueChanged, MaskInput and SpinButtonDisplayStyle.
Namespace Infragistics.Win

    Public Enum ButtonDisplayStyle
        Never
        Always
    End Enum

End Namespace

Namespace Infragistics.Win.UltraWinEditors

    Public Class UltraDateTimeEditor
        Inherits DateTimePicker
        Implements System.ComponentModel.ISupportInitialize

        Private _mask As String = ""

        Public Sub New()
            Format = DateTimePickerFormat.Custom
        End Sub

        Public Property DateTime() As Date
            Get
                Return Value
            End Get
            Set(ByVal value As Date)
                Me.Value = value
            End Set
        End Property

        ''' <summary>
        ''' A mask such as "{LOC}dd/mm/yyyy hh:mm:ss": mm is the month before the space and the
        ''' minutes after it, hh the hour of the day.
        ''' </summary>
        Public Property MaskInput() As String
            Get
                Return _mask
            End Get
            Set(ByVal value As String)
                _mask = value
                Dim parts As String() = value.Replace("{LOC}", "").Split(" "c)
                parts(0) = parts(0).Replace("mm", "MM")
                If parts.Length > 1 Then parts(1) = parts(1).Replace("hh", "HH")
                CustomFormat = String.Join(" ", parts)
            End Set
        End Property

        Public Property SpinButtonDisplayStyle() As ButtonDisplayStyle
            Get
                Return If(ShowUpDown, ButtonDisplayStyle.Always, ButtonDisplayStyle.Never)
            End Get
            Set(ByVal value As ButtonDisplayStyle)
                ShowUpDown = (value = ButtonDisplayStyle.Always)
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
