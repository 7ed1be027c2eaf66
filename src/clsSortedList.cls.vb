Option Explicit On
'This class implements a KeyValue pair to simulate associative arrays


''' <summary>
''' Arrays are 1-based and slot 0 is never used. Add appends unsorted to the extra arrays. Every
''' FindKey, Item or Key call first sorts those and merges them into the master arrays, so reading
''' right after each Add costs a merge each time. Duplicate keys are allowed.
''' </summary>
Public Class clsSortedList
    Private m_Keys() As String
    Private m_Items() As Object
    Private m_NumItems As Integer
    Private m_NumKeys As Integer
    Private m_ExtraItems() As Object
    Private m_ExtraKeys() As String
    Private m_NumExtraItems As Integer
    Private m_MaxExtraItems As Integer

    ' Clear the list.
    Public Sub Clear()
        ' The next Add re-creates the arrays.
        m_Keys = Nothing
        m_Items = Nothing
        m_NumItems = 0
        m_NumKeys = 0
        m_ExtraItems = Nothing
        m_ExtraKeys = Nothing
        m_NumExtraItems = 0
        m_MaxExtraItems = 0
    End Sub

    ' Return the index of this key.
    Public Function FindKey(ByVal key_value As String) As Integer
        Dim i As Integer
        Dim lo As Integer
        Dim hi As Integer
        Dim comp As Short

        Sort()

        lo = 1
        hi = m_NumItems
        Do While lo <= hi
            ' CInt rounds halves to even, so lo=1, hi=2 gives 2. The result still stays within
            ' lo..hi.
            i = CInt((lo + hi) / 2)
            ' The search is only correct if this binary order matches the order the < and >
            ' operators produced while sorting and merging.
            comp = CShort(StrComp(key_value, m_Keys(i), CompareMethod.Binary))
            If comp = 0 Then
                FindKey = i
                Exit Function
            ElseIf comp < 0 Then
                hi = i - 1
            Else
                lo = i + 1
            End If
        Loop

        ' Return the would-be position.
        If comp < 0 Then
            FindKey = i - 1
        Else
            FindKey = i
        End If
    End Function

    ' Return the ith original value.
    Public Function Item(ByVal i As Integer) As Object
        Sort()

        If i < 1 Or i > m_NumItems Then
            ' Out of range returns 0 rather than Nothing.
            Item = 0
        Else
            Item = m_Items(i)
        End If
    End Function

    ' Return the ith original key.
    Public Function Key(ByVal i As Integer) As String
        Sort()

        If i < 1 Or i > m_NumItems Then
            Key = ""
        Else
            Key = m_Keys(i)
        End If
    End Function

    ' Sort this set of possibly merged items
    ' vOnly from min to max - 1 inclusive.
    Public Sub SelectionSort(ByVal min As Integer, ByVal max As Integer)
        Dim i As Integer
        Dim j As Integer
        Dim best As Integer
        Dim best_key As String
        Dim swap As Object

        For i = min To max - 1
            best_key = m_ExtraKeys(i)
            best = i

            For j = i + 1 To max
                If m_ExtraKeys(j) < best_key Then
                    best_key = m_ExtraKeys(j)
                    best = j
                End If
            Next j

            If best <> i Then
                ' Swap.
                m_ExtraKeys(best) = m_ExtraKeys(i)
                m_ExtraKeys(i) = best_key
                swap = m_ExtraItems(best)
                m_ExtraItems(best) = m_ExtraItems(i)
                m_ExtraItems(i) = swap
            End If
        Next i
    End Sub

    ' Return the number of items currently in the list.
    Public Function Count() As Integer
        ' Includes items not yet merged.
        Count = m_NumItems + m_NumExtraItems
    End Function

    ' Merge the arrays into the master arrays.
    Private Sub MergeAll()
        Dim i As Integer
        Dim master As Integer
        Dim extra As Integer
        Dim index As Integer
        Dim num As Integer

        ' Both sides are already sorted. Filling from the highest index down lets the master
        ' arrays grow in place without overwriting entries not yet read. Example: master A,C plus
        ' extra B,D fills 4=D, 3=C, 2=B, and A stays at 1.
        num = m_NumItems + m_NumExtraItems

        ' Make the master arrays large enough.
        ReDim Preserve m_Keys(num)
        ReDim Preserve m_Items(num)

        ' Add the items to the bottom of the arrays.
        master = m_NumItems
        extra = m_NumExtraItems
        index = num

        Do While (master > 0) And (extra > 0)
            ' Strict > means that on equal keys the new item goes to the higher index, after the
            ' existing ones.
            If m_Keys(master) > m_ExtraKeys(extra) Then
                m_Keys(index) = m_Keys(master)
                m_Items(index) = m_Items(master)
                master = master - 1
            Else
                m_Keys(index) = m_ExtraKeys(extra)
                m_Items(index) = m_ExtraItems(extra)
                extra = extra - 1
            End If
            index = index - 1
        Loop

        ' Add any remaining extra items to the arrays.
        For i = extra To 1 Step -1
            m_Keys(index) = m_ExtraKeys(i)
            m_Items(index) = m_ExtraItems(i)
            index = index - 1
        Next i

        m_NumItems = num
        m_ExtraItems = Nothing
        m_ExtraKeys = Nothing
        m_NumExtraItems = 0
        m_MaxExtraItems = 0
    End Sub

    ' Sort the values between these indices.
    Private Sub DoSort(ByVal min As Integer, ByVal max As Integer)
        ' Ranges of up to 51 entries use selection sort. This also ends the recursion for empty
        ' sublists, where max < min.
        If max - min <= 50 Then
            SelectionSort(min, max)
            Exit Sub
        End If

        ' Partition the entries.
        Dim mid_value As Object
        Dim mid_key As String
        Dim i As Integer
        Dim swap As Object
        Dim mid As Integer
        Dim lo As Integer
        Dim hi As Integer

        ' Use the value at a random point as the dividing value.
        mid = CInt((max - min + 1) * Rnd() + min)
        If mid > max Then mid = max
        mid_value = m_ExtraItems(mid)
        mid_key = m_ExtraKeys(mid)

        ' Hide the dividing value at the end of the array.
        m_ExtraItems(mid) = m_ExtraItems(min)
        m_ExtraKeys(mid) = m_ExtraKeys(min)

        lo = min
        hi = max
        Do
            ' Swap items until everything is sorted.
            ' Look down for a value smaller than mid_value to
            ' stick at position lo.
            Do While mid_key <= m_ExtraKeys(hi)
                hi = hi - 1
                If hi <= lo Then Exit Do
            Loop
            If lo >= hi Then Exit Do
            ' Move this value down.
            m_ExtraItems(lo) = m_ExtraItems(hi)
            m_ExtraKeys(lo) = m_ExtraKeys(hi)
            lo = lo + 1

            ' Look up for a value larger than mid_value to
            ' stick at position hi
            Do While mid_key > m_ExtraKeys(lo)
                lo = lo + 1
                If lo >= hi Then Exit Do
            Loop
            If lo >= hi Then
                lo = hi
                Exit Do
            End If
            ' Move this value up.
            m_ExtraItems(hi) = m_ExtraItems(lo)
            m_ExtraKeys(hi) = m_ExtraKeys(lo)
        Loop

        ' Put the dividing item in place.
        m_ExtraItems(lo) = mid_value
        m_ExtraKeys(lo) = mid_key

        ' Recursively sort the sublists.
        DoSort(min, lo - 1)
        DoSort(lo + 1, max)
    End Sub

    ' Add this value to the collection.
    Public Sub Add(ByVal value As Object, Optional ByVal key_value As Object = Nothing)
        Dim num_new As Integer
        Dim k As String

        ' All keyless items share one key, so FindKey cannot single one out.
        If IsNothing(key_value) Then
            k = ""
        Else
            k = CStr(key_value)
        End If

        ' Capacity grows by 10% of the current maximum, and by at least 100: 0→100→210→441. The
        ' arrays get one extra slot because index 0 is unused.
        m_NumExtraItems = m_NumExtraItems + 1
        If (m_NumExtraItems > m_MaxExtraItems) Then
            num_new = CInt(m_MaxExtraItems * 1.1)
            If num_new < 100 Then num_new = 100
            m_MaxExtraItems = m_MaxExtraItems + num_new
            ReDim Preserve m_ExtraItems(m_MaxExtraItems)
            ReDim Preserve m_ExtraKeys(m_MaxExtraItems)
        End If
        m_ExtraItems(m_NumExtraItems) = value
        m_ExtraKeys(m_NumExtraItems) = k
    End Sub

    ' Sort the collection.
    Public Sub Sort()
        ' A single pending item needs no sorting but must still be merged.
        If m_NumExtraItems < 1 Then Exit Sub
        If m_NumExtraItems > 1 Then DoSort(1, m_NumExtraItems)
        MergeAll()
    End Sub
End Class
