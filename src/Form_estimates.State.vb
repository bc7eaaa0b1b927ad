' Holds the form's shared state (selection flags, display colors and a work table), along with a
' constructor that builds the controls and a Dispose override that releases the designer
' components before the base form.
Partial Public Class Form_estimates
    Inherits System.Windows.Forms.Form

    'Является обязательной для конструктора форм Windows Forms

    Private выбрано_ТЗ As Boolean = False
    Private выбрано_ОР As Boolean = False
    Private выбрано_ОО As Boolean = False
    Private выбрано_ИО As Boolean = False
    Private выбрано_ТО As Boolean = False
    Private выбрано_МО As Boolean = False
    Private выбрано_ПО As Boolean = False
    Private выбрано_что_то_кроме_ТЗ As Boolean = False

    Private BRIROBEX_GREEN As Color = Color.FromArgb(60, 179, 112)
    Private LIGHT_GROWN As Color = Color.FromArgb(248, 248, 255)

    Private цвет_доступных_для_изменения_ячеек As Color = Color.PaleGreen

    Private enable_to_result As Boolean = True

    Private En_Ev As Boolean = False
    ''' <summary>
    ''' Bounds are inclusive, so the array has 101 rows by 10 columns; with no type given, each
    ''' element is an Object.
    ''' </summary>
    Private arr_table3(100, 9)

    Public Sub New()
        InitializeComponent()
    End Sub

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block ensures MyBase.Dispose runs even if releasing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
