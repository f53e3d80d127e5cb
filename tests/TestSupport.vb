Imports System.Collections.Concurrent
Imports System.Threading
Imports Npgsql

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the forms on one user-interface thread, answers message boxes from a timer and reads and
''' writes the test database that the test command makes anew.
''' </summary>
Public Module TestSupport
    Public Const ConnectionString As String = "Host=localhost;Database=zenderio_test;Username=zenderio;Password=zenderio"
    Private ReadOnly gWork As New BlockingCollection(Of Action)
    Private gUiThread As Thread

    ''' <summary>Runs the action on the user-interface thread and rethrows what it throws.</summary>
    Public Sub OnUi(ByVal pAction As Action)
        If gUiThread Is Nothing Then
            gUiThread = New Thread(AddressOf UiLoop) With {.IsBackground = True}
            gUiThread.SetApartmentState(ApartmentState.STA)
            gUiThread.Start()
        End If
        Dim lError As Exception = Nothing
        Using lDone As New ManualResetEventSlim
            gWork.Add(Sub()
                          Try
                              pAction()
                          Catch ex As Exception
                              lError = ex
                          Finally
                              CloseAll()
                              lDone.Set()
                          End Try
                      End Sub)
            If Not lDone.Wait(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("The user-interface thread did not answer.")
        End Using
        If lError IsNot Nothing Then Throw New Exception(lError.Message, lError)
    End Sub

    Private Sub UiLoop()
        SharedLibrary.SLSqlServer.ConnectionString = ConnectionString
        Dim lAction As Action = Nothing
        Do
            If gWork.TryTake(lAction, 20) Then lAction()
            Application.DoEvents()
        Loop
    End Sub

    ''' <summary>Lets the forms handle their pending messages.</summary>
    Public Sub Pump()
        For i As Integer = 1 To 5
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>Runs the action; the message box it shows is answered and its text given back ("" when none showed).</summary>
    Public Function AnswerMessage(ByVal pAnswer As DialogResult, ByVal pAction As Action) As String
        Dim lText As String = ""
        AnswerDialog("SLMessageForm", Sub(f)
                                          lText = CType(f, SharedLibrary.SLMessageForm).MessageLabel.Text
                                          f.DialogResult = pAnswer
                                      End Sub, pAction)
        Return lText
    End Function

    ''' <summary>Runs the action; when a dialog of that name shows, it is handed to pAnswer, which closes it.</summary>
    Public Sub AnswerDialog(ByVal pName As String, ByVal pAnswer As Action(Of Form), ByVal pAction As Action)
        Dim lTimer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler lTimer.Tick, Sub()
                                    Dim lDialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Name = pName)
                                    If lDialog Is Nothing Then Return
                                    lTimer.Stop()
                                    pAnswer(lDialog)
                                End Sub
        lTimer.Start()
        Try
            pAction()
        Finally
            lTimer.Stop()
            lTimer.Dispose()
        End Try
    End Sub

    ''' <summary>Types the text into a grid's cell as a user does (a list's cell: chooses the item of that text from its drop-down, or types it).</summary>
    Public Sub TypeCell(ByVal pGrid As DataGridView, ByVal pRow As Integer, ByVal pColumn As String, ByVal pText As String)
        pGrid.CurrentCell = pGrid.Rows(pRow).Cells(pColumn)
        Assert.True(pGrid.BeginEdit(True), pColumn & " can't be edited")
        Dim lList As ComboBox = TryCast(pGrid.EditingControl, ComboBox)
        If lList IsNot Nothing AndAlso lList.FindStringExact(pText) >= 0 Then
            lList.SelectedIndex = lList.FindStringExact(pText)
        Else
            pGrid.EditingControl.Text = pText
        End If
        Assert.True(pGrid.EndEdit())
    End Sub

    ''' <summary>Presses a key on the control, as the keyboard does.</summary>
    Public Sub PressKey(ByVal pControl As Control, ByVal pKey As Keys)
        pControl.Focus()
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(pControl, New Object() {New KeyEventArgs(pKey)})
    End Sub

    Public Function Query(ByVal pSql As String, ByVal ParamArray pValues() As Object) As DataTable
        Using lConnection As New NpgsqlConnection(ConnectionString), lCommand As New NpgsqlCommand(pSql, lConnection), lAdapter As New NpgsqlDataAdapter(lCommand)
            For i As Integer = 0 To pValues.Length - 1
                lCommand.Parameters.AddWithValue("p" & (i + 1), pValues(i))
            Next
            Dim lTable As New DataTable
            lAdapter.Fill(lTable)
            Return lTable
        End Using
    End Function

    Public Sub Execute(ByVal pSql As String, ByVal ParamArray pValues() As Object)
        Query(pSql, pValues)
    End Sub

    ''' <summary>Adds a restaurant, a section and a table; answers their IDs.</summary>
    Public Function AddRestaurantSectionTable(ByVal pCode As String) As Guid()
        Dim lIDs As Guid() = {Guid.NewGuid(), Guid.NewGuid(), Guid.NewGuid()}
        Execute("INSERT INTO rstRestaurant (ID, Code, NameA) VALUES (@p1, @p2, @p3)", lIDs(0), pCode, "مطعم " & pCode)
        Execute("INSERT INTO rstSection (ID, Code, NameA, rstRestaurant_ID) VALUES (@p1, @p2, @p3, @p4)", lIDs(1), pCode & "S", "صالة " & pCode, lIDs(0))
        Execute("INSERT INTO rstTable (ID, Code, rstSection_ID, PersonNo) VALUES (@p1, @p2, @p3, 4)", lIDs(2), pCode & "T", lIDs(1))
        Return lIDs
    End Function

    ''' <summary>The open form of the type inside the main window, or Nothing.</summary>
    Public Function OpenForm(Of T As Form)() As T
        For Each lForm As Form In Application.OpenForms
            If TypeOf lForm Is T Then Return CType(lForm, T)
        Next
        Return Nothing
    End Function

    Public Sub CloseAll()
        For Each lForm As Form In Application.OpenForms.Cast(Of Form)().ToList()
            lForm.Close()
            lForm.Dispose()
        Next
    End Sub
End Module
