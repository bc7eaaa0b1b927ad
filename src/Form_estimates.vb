' Declares the controls and per-form state of an estimates window. The controls are link labels,
' labels and panels, a set of grid text box columns, a rich text box, a select-all check box, and
' a tab page whose group box holds a numeric price field and a unit text box. Every control field
' is declared WithEvents, so any method with a Handles clause naming one of them is wired to its
' events when the field is assigned. Alongside the controls it keeps a private string constant, a
' group of fields describing one estimate resource, a counter for the third table and four help
' texts used as popup hints.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_estimates
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LinkLabel48 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel14 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel19 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel29 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel30 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel31 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel32 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel33 As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Lab_proekt6 As System.Windows.Forms.Label
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel34 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel35 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel36 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel37 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Lab_proekt2 As System.Windows.Forms.Label
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Lab_proekt8 As System.Windows.Forms.Label
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel49 As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' These grid column fields only declare the columns, so their order in a grid comes from the
    ''' order they are added to its Columns collection, not from the order they appear here. Each is
    ''' a text box column, so cell values are edited as text and must be parsed before use in any
    ''' arithmetic.
    ''' </summary>
    Friend WithEvents number As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents naimenovanie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents kolvo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents kolvo_operacii As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents kolvo_peremennih As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents kolvo_upr_vozd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tou1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tou2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents popravoch_koef As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lab2_obekti_upr As System.Windows.Forms.Label
    ''' <summary>
    ''' A CheckBox raises CheckedChanged both when the user clicks it and when code sets Checked.
    ''' Any select-all logic driven from that event therefore also runs after programmatic changes.
    ''' </summary>
    Friend WithEvents CB_3SelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal kept between the control's Minimum and Maximum, while the
    ''' resource price field below is a Double. Values moving between them need an explicit
    ''' conversion: for example CDbl on a Value of 12.5 gives 12.5, and setting Value outside the
    ''' range throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents Smeta_resurs_cena_res As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Smeta_resurs_ed_izm As System.Windows.Forms.TextBox

    ''' <summary>
    ''' A Const declared at class level with no access modifier is Private, so only this form can
    ''' read it, and its value is fixed at compile time.
    ''' </summary>
    Const UID_KTS As String = "324123falkfqsdgnpn534dshd265"
    'КОНСТАНТА ВХОДНЫХ ДАННЫХ - ОБЩИХ СВЕДЕНИЙ ТЗ
    'ВЫБРАНО_ТЗ


    '13.06.2017 Определяем все цвета в соответствии с фирменным стилем

    'ПРИЗНАК РАЗРЕШЕНИЯ ПЕРЕХОДА К РЕЗУЛЬТАТАМ СМЕТЫ
    'ОБЩИЕ ПЕРЕМЕННЫЕ ДЛЯ РЕСУРСОВ СМЕТЫ
    Dim Ресурс_Артикул As String
    ''' <summary>
    ''' Class-level Dim fields are private to the form instance and live as long as it does, so
    ''' every method of the form sees the same resource values. The String fields start as Nothing
    ''' and the Double fields start as 0 until something assigns them.
    ''' </summary>
    Dim Ресурс_Компания As String
    Dim Ресурс_наименование As String
    Dim ед_измерения_ресурса As String
    ''' <summary>
    ''' Price and tariff unit are held as Double, so moving them into or out of a Decimal control or
    ''' column needs CDbl or CDec at each boundary.
    ''' </summary>
    Dim Цена_ресурса As Double
    Dim Ресурс_Единица_Тарифа As Double
    Dim Ресурс_Валюта As String
    'ОБЩИЕ ПЕРЕМЕННЫЕ ДЛЯ РЕСУРСОВ СМЕТЫ

    '13.08.2018 Массив третьей таблицы
    ''' <summary>
    ''' k_table3 starts at 0 and is not tied to the size of arr_table3 by anything in this
    ''' declaration. Keep the two consistent where either is changed.
    ''' </summary>
    Private k_table3 As Integer


#Region "Подсказка для схемы 2 объекты - операция-переменная-упр воздействие"
    ''' <summary>
    ''' The literal spans several source lines, and the line breaks inside it are part of the
    ''' string. A tooltip showing it therefore breaks lines at the same places as the source text.
    ''' This text defines a technological operation and gives examples.
    ''' </summary>
    Const ВСПЛЫВАЮЩАЯ_ПОДСКАЗКА_2ОБЪЕКТЫ_ОПЕРАЦИЯ As String =
"Законченная часть (стадия) технологического процесса, характеризуемая однородностью действий, производимых над предметом производства,
и в связи с этим сосредоточенностью. как правило, в пределах одного рабочего места, одного механизма, одной зоны агрегата (установки).
Примечание. Примерами технологической операции являются: загрузка, нагрев, томление, штамповка, травление, дробление, резка, сварка, рассев, обжиг, клеймение,
окраска, подача газа к горелке, подача воды в контур рециркуляции, создание разрежения в топке, упаковка, транспортирование, складирование и т.д."

    ''' <summary>
    ''' Same multi-line form as the operation hint. It defines a process variable as an analog or
    ''' discrete quantity and lists examples such as temperature and flow rate.
    ''' </summary>
    Const ВСПЛЫВАЮЩАЯ_ПОДСКАЗКА_2ОБЪЕКТЫ_ПЕРЕМЕННАЯ As String =
"Аналоговая или дискретная величина (параметр), принимающая различные значения и характеризующая либо состояние АТК, либо процесс функционирования АТК, либо его результаты.
Примечание. Примерами переменной являются: температура в рабочем пространстве печи, давление под колошником, расход охлаждающей жидкости, скорость вращения вала,
напряжение на клеммах, содержание окиси кальция в сырьевой муке, сигнал о состоянии, в котором находится механизм (агрегат), и т. д."

    ''' <summary>
    ''' Help text for a control action, meaning a signal or command produced by the automation
    ''' system to influence the process. Its embedded line breaks carry into the popup.
    ''' </summary>
    Const ВСПЛЫВАЮЩАЯ_ПОДСКАЗКА_2ОБЪЕКТЫ_УПР_ВОЗД As String =
"Воздействие (сигнал, совокупность сигналов, команда), вырабатываемое комплексом средств автоматизации АСУТП но определенному алгоритму,
предназначенное для целенаправленного влияния (непосредственно или через персонал) на процесс функционирования АТК и характеризующееся
специфической (присущей только ему) логической структурой на цифровом уровне и линией связи с управляемым органом на физическом уровне.
Примечание. Примерами управляющих воздействий являются: включение механизма (агрегата), аварийное отключение механизма (агрегата), выбор
стеллажа для складирования изделия, изменение расхода воды на oxлаждение рабочего инструмента, команда на повалку конвентера,
запрет включения двигателя, рекомендация по содержанию легирующей добавки в шихте и т. д."

    ''' <summary>
    ''' Single-line hint explaining that the quantity counts identical controlled objects sharing
    ''' the same operations, variables and control actions.
    ''' </summary>
    Const ВСПЛЫВАЮЩАЯ_ПОДСКАЗКА_2ОБЪЕКТЫ_КОЛИЧЕСТВО As String =
"Количество однотипных технологических объектов управления с одинаковыми операциями, переменными и управляющими воздействиями."

#End Region

End Class
