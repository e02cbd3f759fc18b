Option Strict On
Option Explicit On
Imports System.Text

Module Protocol
    ' all messages have the following start to them
    Private Const HEADER As String = "["
    Private Const TAIL As String = "]"

    Public Function CalcChecksumTx(ByVal str As String) As Byte
        Dim strBytes As Byte() = Encoding.UTF8.GetBytes(str)
        Dim checkSum As Byte = 0
        For i = 0 To strBytes.Length - 1
            checkSum = checkSum Xor strBytes(i)
        Next

        Return checkSum
    End Function

    Public Function CalcChecksum(ByVal str As String) As Byte
        Dim strBytes As Byte() = Encoding.UTF8.GetBytes(str)
        Dim checkSum As Byte = 0
        For i = 0 To strBytes.Length - 1
            checkSum = checkSum Xor strBytes(i)
            If checkSum = 0 Then
                Return checkSum
            End If
        Next
        ' Returns 0 as soon as any running XOR prefix reaches zero, otherwise the XOR of all the
        ' bytes: "AA" gives 0 and "AB" gives 3.
        Return checkSum
    End Function

    Public Function TxProtocol(ByVal strTx As String) As String
        'strTx gets the string to be send

        Static bPacketIndex As Byte = 0
        bPacketIndex += CByte(1)
        ' The counter keeps its value between calls and cycles through 1 to 99.
        If bPacketIndex > 99 Then      ' 01 to 99
            bPacketIndex = CByte(1)
        End If
        strTx = ChrW(&H23) + ChrW(&H23) + strTx   ' Insert preamble 20201217j
        ' "abc" becomes "[##abc#]".
        strTx = HEADER + strTx + ChrW(&H23) + TAIL ' Insert tail 20210110j

        Return strTx
    End Function

    Function RxData(ByVal strRxIn As String, ByRef strRx As String) As Integer
        '  receive data automatically repeated until return value of >=0
        Static lTimeout As Int32 = 0
        Dim iReturn As Integer
        If strRxIn.Length > 0 Then
            strRx += strRxIn        ' set strRx from calling program
            lTimeout = 0
            iReturn = strRxIn.Length
        Else
            ' Gives -1 for four empty calls in a row, then 0 until data arrives. The counter is
            ' shared by all callers.
            If lTimeout < 4 Then
                lTimeout += 1
                iReturn = -1
            Else
                iReturn = 0
            End If
        End If

        Return iReturn
    End Function
    Function GetStrBetween(ByVal haystack As String, ByVal needle As String, ByVal needle_two As String) As String
        Dim start, [end], distance As Integer
        start = InStr(haystack, needle)
        If start > 0 Then
            [end] = InStr(start, haystack, needle_two)
            If [end] > 0 Then
                ' For "x[ab]" between "[" and "]": start=2, end=5, distance=2, giving "ab".
                distance = (([end] - start) - Len(needle))
                Try
                    Return haystack.Substring((start + Len(needle)) - 1, distance)
                Catch ex As Exception
                    Return ""
                End Try
            End If
        End If
        Return ""
    End Function
    Function setRxData(ByVal buffRx As String) As String
        ' extract data from compact protocol
        Try
            Dim strRx As String = GetStrBetween(buffRx, HEADER, TAIL)
            If strRx = "" Then
                Return ""
            End If
            Dim words As String() = Strings.Split(strRx, ".")
            ' Needs at least six dot-separated fields and drops the first; fewer fields throw and
            ' return "".
            strRx = words(1) + " " + words(2) + " " + words(3) + " " + words(4) + " " + words(5)
            Return strRx
        Catch ex As Exception
            Return ""
        End Try
    End Function

End Module
