''' <summary>
''' Shared helpers: stripping punctuation or apostrophes from text, swapping decimal separators,
''' deriving a markup from a discount, checking worksheet names, and a paired date scramble.
''' shifr_date spreads the eight characters of a date among random digits, and get_date reads them
''' back. The helpers keep no state between calls. One Excel-only routine writes a specification
''' row's formulas into a worksheet that is passed in untyped.
''' </summary>
Module GC_DLL

    Public Const color_ne_naideno As Integer = 13551614
    Public Const color_koment As Integer = 14277337
    Public reklama1 = "&8Сформировано"
    Public reklama2 = "с использованием GreenSmeta    "
    Public name_local_bd = "bd_price.mdb"


#Region "Общие процедуры"
    Function udalit_znaki(ByVal stroka)
        Dim poz
        ' Each pass removes only the first occurrence of each character, so the loop repeats until
        ' none remain; "a-b-c" needs two passes to become "abc".
        While InStr(1, stroka, "'") > 0 Or InStr(1, stroka, " ") > 0 Or InStr(1, stroka, ".") > 0 Or InStr(1, stroka, ",") > 0 Or InStr(1, stroka, "-") > 0 Or InStr(1, stroka, "/") > 0 Or InStr(1, stroka, "\") > 0 Or InStr(1, stroka, "#") > 0
            'форматируем значение
            poz = InStr(1, stroka, "'")
            If poz > 0 Then stroka = Left(stroka, poz - 1) & Mid(stroka, poz + 1)
            poz = InStr(1, stroka, " ")
            If poz > 0 Then stroka = Left(stroka, poz - 1) & Mid(stroka, poz + 1)
            poz = InStr(1, stroka, ".")
            If poz > 0 Then stroka = Left(stroka, poz - 1) & Mid(stroka, poz + 1)
            poz = InStr(1, stroka, ",")
            If poz > 0 Then stroka = Left(stroka, poz - 1) & Mid(stroka, poz + 1)
            poz = InStr(1, stroka, "-")
            If poz > 0 Then stroka = Left(stroka, poz - 1) & Mid(stroka, poz + 1)
            poz = InStr(1, stroka, "/")
            If poz > 0 Then stroka = Left(stroka, poz - 1) & Mid(stroka, poz + 1)
            poz = InStr(1, stroka, "\")
            If poz > 0 Then stroka = Left(stroka, poz - 1) & Mid(stroka, poz + 1)
            poz = InStr(1, stroka, "#")
            If poz > 0 Then stroka = Left(stroka, poz - 1) & Mid(stroka, poz + 1)
        End While
        udalit_znaki = stroka
    End Function
    Function udalit_opostrov(ByVal stroka)
        Dim poz
        While InStr(1, stroka, "'") > 0
            'форматируем значение        
            poz = InStr(1, stroka, "'")
            If poz > 0 Then stroka = Left(stroka, poz - 1) & Mid(stroka, poz + 1)
        End While
        udalit_opostrov = stroka
    End Function
    ''' <summary>
    ''' Reverses shifr_date's layout: indexes 13, 3, 10, 17, 2, 8, 7 and 19 hold original characters
    ''' 0 to 7. They are rebuilt as two, two and four characters separated by slashes, then
    ''' converted to Date. Any other length yields the fixed default.
    ''' </summary>
    Function get_date(ByVal s As String) As Date
        Dim d As Date
        If Len(s) = 22 Then
            d = s(13) & s(3) & "/" & s(10) & s(17) & "/" & s(2) & s(8) & s(7) & s(19)
        Else
            d = "01/01/2000"
        End If
        get_date = d
    End Function
    ''' <summary>
    ''' Input must be exactly eight characters. Output is 22 characters with input character 0 at
    ''' index 13, 1 at 3, 2 at 10, 3 at 17, 4 at 2, 5 at 8, 6 at 7 and 7 at 19. Every other position
    ''' is a random digit 0–9, so repeated calls differ yet get_date decodes each one.
    ''' </summary>
    Function shifr_date(ByVal d As String) As String
        Dim secret As String
        If Len(d) = 8 Then
            Randomize()
            secret = CInt(Int(10 * Rnd())) & CInt(Int(10 * Rnd())) & d(4) & d(1) & CInt(Int(10 * Rnd())) & CInt(Int(10 * Rnd())) & CInt(Int(10 * Rnd())) & d(6) & d(5) & CInt(Int(10 * Rnd())) & d(2) & CInt(Int(10 * Rnd())) & CInt(Int(10 * Rnd())) & d(0) & CInt(Int(10 * Rnd())) & CInt(Int(10 * Rnd())) & CInt(Int(10 * Rnd())) & d(3) & CInt(Int(10 * Rnd())) & d(7) & CInt(Int(10 * Rnd())) & CInt(Int(10 * Rnd()))
        Else
            secret = "0000000000000000000000"
        End If
        shifr_date = secret
    End Function

    ''' <summary>
    ''' Only the first comma is replaced, so "1,5,3" becomes "1.5,3"; tochka_to_zapyataya likewise
    ''' swaps only the first dot.
    ''' </summary>
    Public Function zapyataya_to_tochka(znach As String) As String
        If InStr(znach, ",") > 0 Then
            zapyataya_to_tochka = Mid(znach, 1, InStr(znach, ",") - 1) & "." & Mid(znach, InStr(znach, ",") + 1)
        Else
            zapyataya_to_tochka = znach
        End If
    End Function
    Public Function tochka_to_zapyataya(znach As String) As String
        If InStr(znach, ".") > 0 Then
            tochka_to_zapyataya = Mid(znach, 1, InStr(znach, ".") - 1) & "," & Mid(znach, InStr(znach, ".") + 1)
        Else
            tochka_to_zapyataya = znach
        End If
    End Function
    Public Function get_nacenka(min_n As Double, skidka As Double) As Double
        Dim n As Double
        ' Turns a discount fraction into the markup that restores the base price: skidka 0.2 gives
        ' 0.2/0.8 = 0.25, and 0.8 × 1.25 = 1. min_n acts as a floor.
        n = skidka / (1 - skidka)
        If n < min_n Then
            get_nacenka = min_n
        Else
            get_nacenka = n
        End If
    End Function
    Public Function proverka_na_dopustimie_simvoli_dlya_imeni_lista(name_sheet As String) As Boolean
        Dim allowed As String = "[a-zA-Z0-9А-Яа-я]"
        Dim regex_Com As System.Text.RegularExpressions.Regex
        regex_Com = New System.Text.RegularExpressions.Regex(allowed)
        ' Each character must be a Latin or Cyrillic letter, a digit or an underscore. An empty
        ' name passes and returns True.
        For i As Integer = 0 To Len(name_sheet) - 1
            If (Not regex_Com.IsMatch(name_sheet(i))) And (name_sheet(i) <> "_") Then
                proverka_na_dopustimie_simvoli_dlya_imeni_lista = False
                Exit Function
            End If

        Next
        If Len(name_sheet) > 31 Then
            proverka_na_dopustimie_simvoli_dlya_imeni_lista = False
        Else
            proverka_na_dopustimie_simvoli_dlya_imeni_lista = True
        End If
    End Function

#End Region

#Region "Только для экселя"

    ''' <summary>
    ''' Column 10 looks up the value two columns left in TablKursValut. The bracketed column names
    ''' in the other formulas resolve only inside an Excel table with those headers.
    ''' </summary>
    Public Sub ЗаполнитьСтрокуСпецификацииФормулами(Лист As Object, ByVal Строка As Integer)
        Лист.cells(Строка, 10).Formula = "=VLOOKUP(RC[-2], TablKursValut, 3,FALSE)"
        Лист.cells(Строка, 12).Formula = "=[Тариф, без НДС]*[Курс]*(1-[Скидка])/[Единица тарифа]"
        Лист.cells(Строка, 13).Formula = "=ROUND([Кол-во]*[Цена (З), без НДС],2)"
        Лист.cells(Строка, 15).Formula = "=[Цена (З), без НДС]*(1+[Наценка])"
        Лист.cells(Строка, 16).Formula = "=ROUND([Кол-во]*[Цена, без НДС],2)"
    End Sub

#End Region

End Module
