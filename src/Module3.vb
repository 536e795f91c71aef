''' <summary>
''' Sorts in place: a middle-pivot quicksort over an Integer array, the same over a List(Of
''' Integer), a string variant that moves a parallel ID array in step, and a cycle sort over any
''' IList. Each quicksort takes inclusive start and end indices, partitions around the middle
''' element's value and recurses on the two sides; the routines share no state.
''' </summary>
Module Module3
''' <summary>
''' Sorts a(cur..last) ascending, both ends inclusive. The range must hold at least one element
''' because the pivot is read before any check. The inner scans need no bounds test since the pivot
''' value stops them. Example: {3,1,2} with 0, 2 takes pivot 1 and swaps to {1,3,2}, then recurses
''' on 1..2 with pivot 3 and swaps to {1,2,3}.
''' </summary>
Public Sub QuickSort(a() As Integer, ByVal cur As Integer, ByVal last As Integer)
        Dim low As Integer = cur
        Dim high As Integer = last
        Dim pivot As Integer = a((cur + last) \ 2)
        Do While cur <= last
            Do While a(cur) < pivot
                cur += 1
            Loop
            Do While pivot < a(last)
                last -= 1
            Loop
            If cur <= last Then
                Dim tmp As Integer = a(cur)
                a(cur) = a(last)
                cur += 1
                a(last) = tmp
                last -= 1
            End If
        Loop
        'Recursively sort
        If low < last Then QuickSort(a, low, last)
        If cur < high Then QuickSort(a, cur, high)
    End Sub
    ''' <summary>
    ''' Same algorithm as QuickSort, working through the List indexer so the list itself is
    ''' reordered.
    ''' </summary>
    Public Sub QuickSortList(a As List(Of Integer), ByVal cur As Integer, ByVal last As Integer)
        Dim low As Integer = cur
        Dim high As Integer = last
        Dim pivot As Integer = a((cur + last) \ 2)
        Do While cur <= last
            Do While a(cur) < pivot
                cur += 1
            Loop
            Do While pivot < a(last)
                last -= 1
            Loop
            If cur <= last Then
                Dim tmp As Integer = a(cur)
                a(cur) = a(last)
                cur += 1
                a(last) = tmp
                last -= 1
            End If
        Loop
        'Recursively sort
        If low < last Then QuickSortList(a, low, last)
        If cur < high Then QuickSortList(a, cur, high)
    End Sub

    ''' <summary>
    ''' Every swap of DataArray is repeated on ArrayIDs, so ArrayIDs(k) stays paired with the string
    ''' at k and afterwards gives each sorted string's original ID; ArrayIDs must cover lLow to
    ''' lHigh. Strings compare with the &lt; operator, so the order follows the project's Option
    ''' Compare setting.
    ''' </summary>
    Public Sub QuickSortStrings(ByRef DataArray() As String, _
                    ByVal lLow As Long, ByVal lHigh As Long, ByRef ArrayIDs() As Integer)

        'PURPOSE: Sorts an Array of Strings from lLow thru lHigh.

        'Inputs:
        'DataArray: Array of Strings to be sorted
        'lLow: Element to start sorting at (Pass LBound(Array) to sort from start)
        'lHigh As Long: Element to sort to (Pass Ubound(Array) to sort to end)

        Dim pivot As String, tmpSwap As String
        'QUICKSORT AN array in VB

        Dim tmpIDSwap As Integer
        Dim tmpLow As Long
        Dim tmpHi As Long
        tmpLow = lLow
        tmpHi = lHigh

        pivot = DataArray((lLow + lHigh) \ 2)

        Do

            ' Unlike the Integer versions, these scans are also held within lLow and lHigh.
            Do While (DataArray(tmpLow) < pivot) And (tmpLow < lHigh)
                tmpLow = tmpLow + 1
            Loop

            Do While (pivot < DataArray(tmpHi) And (tmpHi > lLow))
                tmpHi = tmpHi - 1
            Loop

            If (tmpLow <= tmpHi) Then
                tmpSwap = DataArray(tmpLow)
                DataArray(tmpLow) = DataArray(tmpHi)
                DataArray(tmpHi) = tmpSwap

                tmpIDSwap = ArrayIDs(tmpLow)
                ArrayIDs(tmpLow) = ArrayIDs(tmpHi)
                ArrayIDs(tmpHi) = tmpIDSwap

                tmpLow = tmpLow + 1
                tmpHi = tmpHi - 1
            End If

        Loop While (tmpLow <= tmpHi)

        If (lLow < tmpHi) Then QuickSortStrings(DataArray, lLow, tmpHi, ArrayIDs)
        If (tmpLow < lHigh) Then QuickSortStrings(DataArray, tmpLow, lHigh, ArrayIDs)

    End Sub
    ''' <summary>
    ''' Sorts list in place and returns that same list. For each start position it counts how many
    ''' other items are smaller to find the carried element's target, then steps past equal items.
    ''' It writes the element there and carries the displaced item on until the cycle returns to i.
    ''' Items must implement IComparable; any exception ends the sort, and the list comes back in
    ''' whatever order it had reached.
    ''' </summary>
    Public Function CycleSort(ByVal list As System.Collections.IList) As System.Collections.IList
        Try
            Dim writes As Integer = 0
            For i As Integer = 0 To list.Count - 1
                Dim element As Object = list(i)
                Dim index As Integer = i

                Do
                    Dim correctIndex As Integer = 0
                    For j As Integer = 0 To list.Count - 1
                        If j <> i AndAlso CType(list(j), IComparable).CompareTo(element) < 0 Then
                            correctIndex += 1
                        End If
                    Next j

                    If index <> correctIndex Then
                        While index <> correctIndex AndAlso CType(element, IComparable).CompareTo(list(correctIndex)) = 0
                            correctIndex += 1
                        End While
                        Dim tempObj As Object = list(correctIndex)
                        list(correctIndex) = element
                        element = tempObj
                        writes += 1
                        index = correctIndex
                    End If
                Loop While i <> index
            Next i
        Catch ex As Exception
            Dim X As String = ex.Message
        End Try
        Return list
    End Function
End Module
