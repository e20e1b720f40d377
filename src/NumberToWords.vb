''' <summary>
''' Spells out a whole number, given as a string of decimal digits, as Romanian words joined with no
''' spaces, for inputs of up to 13 digits. Each function branches on the string's length: shorter
''' inputs go to the narrower function, and the widest case splits the digits into a leading group
''' and a trailing group. It spells the leading group, adds a scale word and passes the trailing
''' group to a narrower function. Trailing groups go through CInt and back into String arrays, which
''' strips leading zeros so they take a shorter branch. All members are Shared and keep no state.
''' </summary>
Public Class NumberToWords
''' <summary>
''' With no As clause, the function returns the String q as Object; the later functions follow the
''' same pattern.
''' </summary>
Public shared Function DigitToWords(ByVal x As String)
'sa transform din string in int si verific
Dim intv As Integer = CInt(x)
Dim q As String = ""
' Values outside 1 to 9, including 0, match no case and give the empty string, which is how zero
' groups disappear from the larger numbers.
Select Case (intv)
Case 1
q = q + "unu"
Case 2
q = q + "doi"
Case 3
q = q + "trei"
Case 4
q = q + "patru"
Case 5
q = q + "cinci"
Case 6
q = q + "sase"
Case 7
q = q + "sapte"
Case 8
q = q + "opt"
Case 9
q = q + "noua"
End Select
Return q
End Function

Public shared Function TwoDigitsToWords(ByVal x As String)
Dim n As Integer = x.Length
Dim intv As Integer = CInt(x)
Dim q As String = ""
' The branch is chosen by the digit count, not the value, so a one-character string goes to
' DigitToWords.
Select Case (n)
Case 1
q = q + DigitToWords(x)
Case 2
' Index 0 is unused; y(1) is the tens digit and y(2) the units digit.
Dim y(0 To 2) As String
y(1) = x.Substring(0, 1)
y(2) = x.Substring(1, 1)
'sa verificam
Select Case (intv)
Case 10
q = q + "zece"
' Teens are the units word plus a suffix, e.g. 14 gives "patru" + "sprezece".
Case 11, 12, 13, 14, 15, 16, 17, 18, 19
q = q + DigitToWords(y(2)) + "sprezece"
Case 20
q = q + "douazeci"
Case 21, 22, 23, 24, 25, 26, 27, 28, 29
q = q + "douazecisi" + DigitToWords(y(2))
Case 30, 40, 50, 70, 80, 90
q = q + DigitToWords(y(1)) + "zeci"
Case 60
q = q + "saizeci"
Case 61, 62, 63, 64, 65, 66, 67, 68, 69
q = q + "saizecisi" + DigitToWords(y(2))
' This covers the remaining tens such as 31 to 59 and 71 to 99, e.g. 47 becomes "patru" + "zecisi"
' + "sapte".
Case Else
q = q + DigitToWords(y(1)) + "zecisi" + DigitToWords(y(2))
End Select

End Select
Return q
End Function

Public shared Function ThreeDigitsToWords(ByVal x As String)
Dim n As Integer = x.Length
Dim intv As Integer = CInt(x)
Dim q As String = ""
Select Case (n)
Case 1
q = q + DigitToWords(x)
Case 2
q = q + TwoDigitsToWords(x)
Case 3
'aici avem trei variante
'1. daca ultimele 10 sunt egale cu 0 adica un sistem format din2 cifre este egal cu 0 
'2. daca sunt intre 1-19
'3. daca sunt intre 20 si 99
Dim c(0 To 2) As String
' Storing a CInt result in a String element drops leading zeros: for "105", c(1) becomes "5", the
' one-digit path runs, and the result is "unasutacinci".
c(1) = CInt(x.Substring(1, 2)) 'cifrele stanga dreapta
c(2) = CInt(x.Substring(0, 1)) 'preiau prima cifra 
' The first matching Case wins, so Case 100 must come before Case 100 To 199 for an exact hundred
' to get no tail.
Select Case (intv)
Case 100
q = q + "unasuta"
Case 100 To 199
q = q + "unasuta" + TwoDigitsToWords(c(1))
Case 200
q = q + "douasute"
Case 201 To 299
q = q + "douasute" + TwoDigitsToWords(c(1))
Case 300, 400, 500, 600, 700, 800, 900
q = q + DigitToWords(c(2)) + "sute"
Case Else
q = q + DigitToWords(c(2)) + "sute" + TwoDigitsToWords(c(1))
End Select
End Select
Return q
End Function


Public shared Function ThousandsToWords(ByVal x As String)
Dim n As Integer = x.Length
Dim q As String = ""
Select Case (n)
Case 1
q = q + DigitToWords(x)
Case 2
q = q + TwoDigitsToWords(x)
Case 3
q = q + ThreeDigitsToWords(x)
Case 4
Dim c(0 To 2) As String
' For "2000", c(1) = CInt("000") becomes "0", ThreeDigitsToWords("0") gives "", and the result is
' "douamii".
c(1) = CInt(x.Substring(1, 3))
c(2) = CInt(x.Substring(0, 1))
' c(2) is a String compared against Integer cases through implicit conversion.
Select Case (c(2))
Case 1
q = q + "unamie" + ThreeDigitsToWords(c(1))
Case 2
q = q + "douamii" + ThreeDigitsToWords(c(1))
Case Else
q = q + DigitToWords(c(2)) + "mii" + ThreeDigitsToWords(c(1))
End Select

End Select
Return q
End Function


Public shared Function TenThousandsToWords(ByVal x As String)
Dim n As Integer = x.Length
Dim q As String = ""
Select Case (n)
Case 1
q = q + DigitToWords(x)
Case 2
q = q + TwoDigitsToWords(x)
Case 3
q = q + ThreeDigitsToWords(x)
Case 4
q = q + ThousandsToWords(x)
Case 5
Dim y(0 To 2) As String
' Five digits split 2+3: "12345" gives "doisprezece" + "mii" + "treisutepatruzecisicinci".
y(1) = CInt(x.Substring(2, 3))
y(2) = CInt(x.Substring(0, 2))
q = q + TwoDigitsToWords(y(2)) + "mii" + ThreeDigitsToWords(y(1))


End Select
Return q
End Function

Public shared Function HundredThousandsToWords(ByVal x As String)
Dim n As Integer = x.Length
Dim q As String = ""
Select Case (n)
Case 1
q = q + DigitToWords(x)
Case 2
q = q + TwoDigitsToWords(x)
Case 3
q = q + ThreeDigitsToWords(x)
Case 4
q = q + ThousandsToWords(x)
Case 5
q = q + TenThousandsToWords(x)
Case 6
Dim y(0 To 2) As String
' Six digits split 3+3, with the leading three spelled by ThreeDigitsToWords before "mii".
y(1) = CInt(x.Substring(3, 3))
y(2) = CInt(x.Substring(0, 3))
q = q + ThreeDigitsToWords(y(2)) + "mii" + ThreeDigitsToWords(y(1))
End Select
Return q
End Function

Public shared Function MillionsToWords(ByVal x As String)
Dim n As Integer = x.Length
Dim q As String = ""
Select Case (n)
Case 1
q = q + DigitToWords(x)
Case 2
q = q + TwoDigitsToWords(x)
Case 3
q = q + ThreeDigitsToWords(x)
Case 4
q = q + ThousandsToWords(x)
Case 5
q = q + TenThousandsToWords(x)
Case 6
q = q + HundredThousandsToWords(x)
Case 7
Dim y(0 To 2) As String
' Here y(1) holds the leading digit and y(2) the six trailing digits, the reverse of the earlier
' functions. The leading digit selects the singular form, the form for two, or digit + "milioane".
y(2) = CInt(x.Substring(1, 6))
y(1) = CInt(x.Substring(0, 1))
Select Case (y(1))
Case 1
q = q + "unmilion" + HundredThousandsToWords(y(2))
Case 2
q = q + "douamilioane" + HundredThousandsToWords(y(2))
Case Else
q = q + DigitToWords(y(1)) + "milioane" + HundredThousandsToWords(y(2))
End Select
End Select
Return q
End Function

Public shared Function TenMillionsToWords(ByVal x As String)
Dim n As Integer = x.Length
Dim q As String = ""
Select Case (n)
Case 1
q = q + DigitToWords(x)
Case 2
q = q + TwoDigitsToWords(x)
Case 3
q = q + ThreeDigitsToWords(x)
Case 4
q = q + ThousandsToWords(x)
Case 5
q = q + TenThousandsToWords(x)
Case 6
q = q + HundredThousandsToWords(x)
Case 7
q = q + MillionsToWords(x)
Case 8
Dim y(0 To 2) As String
' Eight digits split 2+6, with the leading pair spelled by TwoDigitsToWords.
y(2) = CInt(x.Substring(2, 6))
y(1) = CInt(x.Substring(0, 2))
q = q + TwoDigitsToWords(y(1)) + "milioane" + HundredThousandsToWords(y(2))
End Select
Return q
End Function

Public shared Function HundredMillionsToWords(ByVal x As String)
Dim n As Integer = x.Length
Dim q As String = ""
Select Case (n)
Case 1
q = q + DigitToWords(x)
Case 2
q = q + TwoDigitsToWords(x)
Case 3
q = q + ThreeDigitsToWords(x)
Case 4
q = q + ThousandsToWords(x)
Case 5
q = q + TenThousandsToWords(x)
Case 6
q = q + HundredThousandsToWords(x)
Case 7
q = q + MillionsToWords(x)
Case 8
q = q + TenMillionsToWords(x)
Case 9
Dim y(0 To 2) As String
' Nine digits split 3+6, e.g. "123000000" gives y(2) = "0", which spells as "", leaving the
' hundreds word + "milioane".
y(2) = CInt(x.Substring(3, 6))
y(1) = CInt(x.Substring(0, 3))
q = q + ThreeDigitsToWords(y(1)) + "milioane" + HundredThousandsToWords(y(2))
End Select
Return q
End Function

Public shared Function BillionsToWords(ByVal x As String)
Dim n As Integer = x.Length
Dim q As String = ""
Select Case (n)
Case 1
q = q + DigitToWords(x)
Case 2
q = q + TwoDigitsToWords(x)
Case 3
q = q + ThreeDigitsToWords(x)
Case 4
q = q + ThousandsToWords(x)
Case 5
q = q + TenThousandsToWords(x)
Case 6
q = q + HundredThousandsToWords(x)
Case 7
q = q + MillionsToWords(x)
Case 8
q = q + TenMillionsToWords(x)
Case 9
q = q + HundredMillionsToWords(x)
Case 10
Dim y(0 To 2) As String
' Ten digits split 1+9, and CInt is applied only to the nine-digit remainder and to the single
' leading digit.
y(2) = CInt(x.Substring(1, 9)) 'preiau restul de 9 cifre ( la dreapta) 
y(1) = CInt(x.Substring(0, 1)) 'preiau prima cifra  ( la stanga) 
Select Case (y(1))
Case 1
q = q + "unmiliard" + HundredMillionsToWords(y(2))
Case 2
q = q + "douamiliarde" + HundredMillionsToWords(y(2))
Case Else
q = q + DigitToWords(y(1)) + "miliarde" + HundredMillionsToWords(y(2))
End Select
End Select
Return q
End Function

Public shared Function TenBillionsToWords(ByVal x As String)
Dim n As Integer = x.Length
Dim q As String = ""
Select Case (n)
Case 1
q = q + DigitToWords(x)
Case 2
q = q + TwoDigitsToWords(x)
Case 3
q = q + ThreeDigitsToWords(x)
Case 4
q = q + ThousandsToWords(x)
Case 5
q = q + TenThousandsToWords(x)
Case 6
q = q + HundredThousandsToWords(x)
Case 7
q = q + MillionsToWords(x)
Case 8
q = q + TenMillionsToWords(x)
Case 9
q = q + HundredMillionsToWords(x)
Case 10
q = q + BillionsToWords(x)
Case 11
Dim y(0 To 2) As String
' Eleven digits split 2+9, with the trailing nine going to HundredMillionsToWords.
y(2) = CInt(x.Substring(2, 9))
y(1) = CInt(x.Substring(0, 2))
q = q + TwoDigitsToWords(y(1)) + "miliarde" + HundredMillionsToWords(y(2))
End Select
Return q
End Function

Public shared Function HundredBillionsToWords(ByVal x As String)
Dim n As Integer = x.Length
Dim q As String = ""
Select Case (n)
Case 1
q = q + DigitToWords(x)
Case 2
q = q + TwoDigitsToWords(x)
Case 3
q = q + ThreeDigitsToWords(x)
Case 4
q = q + ThousandsToWords(x)
Case 5
q = q + TenThousandsToWords(x)
Case 6
q = q + HundredThousandsToWords(x)
Case 7
q = q + MillionsToWords(x)
Case 8
q = q + TenMillionsToWords(x)
Case 9
q = q + HundredMillionsToWords(x)
Case 10
q = q + BillionsToWords(x)
Case 11
q = q + TenBillionsToWords(x)
Case 12
Dim y(0 To 2) As String
' Twelve digits split 3+9, with the leading group spelled by ThreeDigitsToWords before "miliarde".
y(2) = CInt(x.Substring(3, 9))
y(1) = CInt(x.Substring(0, 3))
q = q + ThreeDigitsToWords(y(1)) + "miliarde" + HundredMillionsToWords(y(2))
End Select
Return q
End Function

Public shared Function TrillionsToWords(ByVal x As String)
Dim n As Integer = x.Length
Dim q As String = ""
' An empty string, or a length above 13, matches no case and returns the empty string.
Select Case (n)
Case 1
q = q + DigitToWords(x)
Case 2
q = q + TwoDigitsToWords(x)
Case 3
q = q + ThreeDigitsToWords(x)
Case 4
q = q + ThousandsToWords(x)
Case 5
q = q + TenThousandsToWords(x)
Case 6
q = q + HundredThousandsToWords(x)
Case 7
q = q + MillionsToWords(x)
Case 8
q = q + TenMillionsToWords(x)
Case 9
q = q + HundredMillionsToWords(x)
Case 10
q = q + BillionsToWords(x)
Case 11
q = q + TenBillionsToWords(x)
Case 12
q = q + HundredBillionsToWords(x)
Case 13
Dim y(0 To 2) As String
' Thirteen digits split 4+9: "1000000000000" gives ThousandsToWords("1000") = "unamie" and an
' empty tail, so the result is "unamiemiliarde".
y(2) = CInt(x.Substring(4, 9))
y(1) = CInt(x.Substring(0, 4))
q = q + ThousandsToWords(y(1)) + "miliarde" + HundredMillionsToWords(y(2))
End Select
Return q
End Function


End Class
