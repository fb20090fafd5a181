' Saves the state of a control tree to a text file and restores it, as alternating lines of a
' control's Name and its value. Two module fields carry state between calls: FileNo is the single
' open file, and myHashes maps names to controls. SaveSettings and LoadSettings open the file,
' build the table, walk the tree or the file, then close it, and the walkers rely on that
' sequence.
Option Explicit On

Imports System
Imports System.Collections
Imports System.Windows.Forms

Module modSettings 'Modulname steht jetzt vorne (bei VB üblich)
    ''' <summary>
    ''' File number from FOpen, or -1 when opening failed; every reader and writer shares it, so
    ''' only one settings file can be open at a time.
    ''' </summary>
    Private FileNo As Integer = -1  'besser initialisieren
    ''' <summary>
    ''' Name-to-control lookup used while loading; created once, then cleared and refilled on each
    ''' top-level build.
    ''' </summary>
    Private myHashes As Hashtable 'global, keine Neuanlage jedesmal nötig..

#Region " Schreiben : "

    'Verarbeitet rekursiv alle Controls in allen Containern
    Public Sub BuildHashTable(ByVal myControl As Control, Optional ByVal isInit As Boolean = True)

        ' Only the outermost call creates or clears the table; recursive calls pass False, so
        ' every level adds to the same table.
        If isInit Then
            If myHashes Is Nothing Then
                'kennt man die Anzahl der Controls im vorhinein?
                myHashes = New Hashtable(myControl.Controls.Count)
                'naja, sie muß zumindest größer Null sein,
                'sonst solltest du mal Bescheid geben!!
            End If
            myHashes.Clear()
        End If

        If myControl Is Nothing Then Exit Sub
        If myControl.Controls Is Nothing Then Exit Sub
        If myControl.Controls.Count <= 0 Then Exit Sub

        Dim iControls As Integer
        ' Hashtable.Add throws on a duplicate key, so two controls with the same Name anywhere in
        ' the tree make the build fail; keys compare case-sensitively.
        For iControls = 0 To myControl.Controls.Count - 1
            'immer den Namen als Key und das Control als Entry eintragen
            myHashes.Add(myControl.Controls.Item(iControls).Name, myControl.Controls.Item(iControls))
            BuildHashTable(myControl.Controls.Item(iControls), False)
        Next

    End Sub

#End Region

#Region " Lesen : "

    ''' <summary>
    ''' Picks the assignment by exact runtime type name, so a class derived from TextBox or CheckBox
    ''' matches no case and stays unchanged; members are reached by late binding.
    ''' </summary>
    Public Sub SetProperty(ByVal myObject As Object, ByVal Prop As String)

        If myObject Is Nothing Then Exit Sub

        ' Any failure while assigning is swallowed, leaving that control as it was and letting the
        ' load continue.
        Try
            Select Case Prop
                ' An empty value is skipped, so a TextBox saved with empty text keeps its current
                ' text after loading.
                Case ""
                    Exit Sub
                Case Else
                    With myObject

                        Select Case .GetType.ToString()

                            Case "System.Windows.Forms.TextBox"

                                .Text = Prop

                            Case "System.Windows.Forms.Label"

                                .Text = Prop

                            Case "System.Windows.Forms.RadioButton"

                                ' Only the first character counts: "1" or "10" checks, any other
                                ' start unchecks.
                                If Mid$(Prop, 1, 1) = "1" Then
                                    .checked = True
                                Else
                                    .checked = False
                                End If

                            Case "System.Windows.Forms.CheckBox"

                                If Mid$(Prop, 1, 1) = "1" Then
                                    .checked = True
                                Else
                                    .checked = False
                                End If

                        End Select

                    End With
            End Select
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Applies a value by the same rules as SetProperty; LoadControlsToFrm calls it.
    ''' </summary>
    Public Sub SetPropertyToFrm(ByVal myObject As Object, ByVal Prop As String)

        If myObject Is Nothing Then Exit Sub

        Try
            Select Case Prop
                Case ""
                    Exit Sub
                Case Else
                    With myObject

                        Select Case .GetType.ToString()

                            Case "System.Windows.Forms.TextBox"

                                .Text = Prop

                            Case "System.Windows.Forms.Label"

                                .Text = Prop

                            Case "System.Windows.Forms.RadioButton"

                                If Mid$(Prop, 1, 1) = "1" Then
                                    .checked = True
                                Else
                                    .checked = False
                                End If

                            Case "System.Windows.Forms.CheckBox"

                                If Mid$(Prop, 1, 1) = "1" Then
                                    .checked = True
                                Else
                                    .checked = False
                                End If

                        End Select

                    End With
            End Select
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Needs FileNo open for input and myHashes already filled before it is called.
    ''' </summary>
    Public Sub LoadControlsToFrm(ByVal me1 As System.Windows.Forms.Control)
        Dim ID As String
        Dim Attrib As String

        ' Reads name and value lines as pairs: "chkAuto" then "1" checks chkAuto. An unknown name
        ' yields Nothing, which is ignored, but its value line is still read, keeping pairs
        ' aligned.
        Do While EOF(FileNo) = False
            Try
                ID = LInput(FileNo, "Error - Cannot read another line from file ")
                Dim ctrl As Control = CType(myHashes.Item(ID), Control)
                ' A name on the last line with no value after it makes LInput throw here.
                Attrib = LInput(FileNo, "Error - Cannot read another line from file ")
                SetPropertyToFrm(ctrl, Attrib)
            Catch Ex As Exception
                ' Closes the file before rethrowing; the new exception keeps only the message,
                ' losing the original type and stack trace.
                FClose(FileNo)
                Throw New Exception(Ex.Message)
            End Try
        Loop
    End Sub

    Public Sub LoadControls(ByVal me1 As System.Windows.Forms.Control)
        Dim ID As String
        Dim Attrib As String

        Do While EOF(FileNo) = False
            Try
                ID = LInput(FileNo, "Error - Cannot read another line from file ")
                Dim ctrl As Control = CType(myHashes.Item(ID), Control)
                Attrib = LInput(FileNo, "Error - Cannot read another line from file ")
                SetProperty(ctrl, Attrib)
            Catch Ex As Exception
                FClose(FileNo)
                Throw New Exception(Ex.Message)
            End Try
        Loop
    End Sub

#End Region

    ''' <summary>
    ''' Writes name and value pairs depth-first, the same order BuildHashTable visits controls.
    ''' </summary>
    Public Sub SaveControls(ByVal me1 As System.Windows.Forms.Control)
        If me1 Is Nothing Then Exit Sub
        If me1.Controls Is Nothing Then Exit Sub
        If me1.Controls.Count <= 0 Then Exit Sub

        Dim iControls As Integer
        For iControls = 0 To me1.Controls.Count - 1
            Dim ctrl As Object
            ctrl = me1.Controls.Item(iControls)

            Try

                Select Case ctrl.GetType.ToString()

                    Case "System.Windows.Forms.TextBox"

                        ' Text holding a line break spans several lines, and loading would then
                        ' read its second part as the next name.
                        RSet(CStr(ctrl.name), CStr(ctrl.text))

                    Case "System.Windows.Forms.Label"

                        RSet(CStr(ctrl.name), CStr(ctrl.text))

                    Case "System.Windows.Forms.RadioButton"

                        If ctrl.checked Then
                            RSet(CStr(ctrl.name), "1")
                        Else
                            RSet(CStr(ctrl.name), "0")
                        End If

                    Case "System.Windows.Forms.CheckBox"

                        If ctrl.checked Then
                            RSet(CStr(ctrl.name), "1")
                        Else
                            RSet(CStr(ctrl.name), "0")
                        End If

                End Select
            Catch ex As Exception
                FClose(FileNo)
                Throw New Exception(ex.Message)
            End Try

            ' Recursion runs for every child whatever its type, so controls inside containers are
            ' saved too.
            SaveControls(me1.Controls.Item(iControls))
        Next
    End Sub

#Region " Aufrufer "

    Public Sub SaveSettings(ByVal Cntl As Control, ByVal File As String)
        ' OpenMode.Output creates the file or overwrites an existing one.
        FileNo = FOpen(File, OpenMode.Output)
        If FileNo = -1 Then Throw New System.Exception("File - " & File & " cannot be opened for writing!")
        BuildHashTable(Cntl, True)
        SaveControls(Cntl)
        FClose(FileNo)
    End Sub

    Public Sub LoadSettings(ByVal Cntl As Control, ByVal File As String)
        ' A missing or unreadable file makes FOpen return -1 and this method throw, leaving
        ' controls untouched.
        FileNo = FOpen(File, OpenMode.Input)
        If FileNo = -1 Then Throw New System.Exception("File - " & File & " cannot be opened for reading!")
        ' The table must be filled before LoadControls, since every lookup goes through it.
        BuildHashTable(Cntl, True)
        LoadControls(Cntl)
        FClose(FileNo)
    End Sub

#End Region

#Region " Writer "
    Private Sub RSet(ByVal Key As String, ByVal Value As String)
        ' Print adds no line ending, so vbCrLf ends each line.
        Print(FileNo, Key & vbCrLf)
        Print(FileNo, Value & vbCrLf)
    End Sub
#End Region

#Region " Utilities "

    Public Function FOpen(ByVal File As String, _
        Optional ByVal Mode As OpenMode = OpenMode.Input) As Integer
        Dim nFile As Integer = FreeFile()
        'üBlicherweise mit -1 coden und dann auf Null prüfen
        'ist unleserlich und (besser) unlogisch

        Try
            'direkt mit dem Wert aufzufüllen ist nett, aber auch
            'sehr schwer nachzuvollziehen....
            'Constants sind immer eine schöne Sache
            FileOpen(nFile, File, Mode, OpenAccess.Default, OpenShare.Default, -1)
        Catch Ex As Exception
            ' After a failed open, closing the number is attempted with errors ignored, and -1
            ' reports the failure.
            Try
                FileClose(nFile)
            Catch Ex2 As Exception
            End Try
            'den ByRef funzt nicht wirklich - no.
            nFile = -1
        End Try
        Return nFile

    End Function

    ''' <summary>
    ''' Returns 0 on success and -1 if FileClose throws; callers here ignore the result.
    ''' </summary>
    Public Function FClose(ByVal FILE As Integer) As Integer
        Try
            FileClose(FILE)
        Catch Ex As Exception
            Return -1
        End Try

        Return 0

    End Function

    'Überlade Funktionen immer, wenn du Optional Parameter verwenden willst..
    Public Function LInput(ByVal FILE As Integer, Optional ByVal STR As String = "Error - Cannot read another line from file ") As String
        Try
            ' LineInput throws at end of file; the catch replaces that with an exception carrying
            ' STR.
            Return LineInput(FILE)
        Catch Ex As Exception
            'output is Nothing - do you need a message??
            Throw New Exception(STR)
        End Try
    End Function

#End Region

End Module
