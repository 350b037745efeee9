''' <summary>
''' Wraps the CopyFileEx API to add support for UltraProgressbar
''' </summary>
''' <remarks></remarks>
Public Class MyCopyFileEx

#Region " Private Members "
    ''' <summary>
    ''' Signature of the native progress callback. CopyFileEx calls it on the thread doing the
    ''' copy, and the delegate only has to live until CopyFileEx returns, since the copy is
    ''' synchronous.
    ''' </summary>
    Private Delegate Function CopyProgressRoutine(ByVal totalFileSize As Long, _
                                    ByVal totalBytesTransferred As Long, _
                                    ByVal streamSize As Long, _
                                    ByVal streamBytesTransferred As Long, _
                                    ByVal dwStreamNumber As Integer, _
                                    ByVal dwCallbackReason As Integer, _
                                    ByVal hSourceFile As Integer, _
                                    ByVal hDestinationFile As Integer, _
                                    ByVal lpData As Integer) As Integer

    Private _Overwrite As Boolean = False
    Private _ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Private _LastError As String
    Private _CopyFrom As String
    Private _CopyTo As String
    Private _Result As Integer
    Private _Cell As Infragistics.Win.UltraWinGrid.UltraGridCell
    Public Event FinishedCopying(ByVal Result As Integer, ByVal LastError As String)

    ''' <summary>
    ''' Declare statements marshal with SetLastError, so GetLastWin32Error after a failed call
    ''' returns the code CopyFileEx left. Flag 1 is COPY_FILE_FAIL_IF_EXISTS; 0 lets the copy
    ''' replace an existing destination.
    ''' </summary>
    Private Declare Auto Function CopyFileEx Lib "kernel32.dll" (ByVal lpExistingFileName As String, _
                                                                 ByVal lpNewFileName As String, _
                                                                 ByVal lpProgressRoutine As CopyProgressRoutine, _
                                                                 ByVal lpData As Integer, ByVal lpBool As Integer, _
                                                                 ByVal dwCopyFlags As Integer) As Integer

#End Region

#Region " Public Properties "
    ''' <summary>
    ''' Returns the LastError
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property LastErrorText() As String
        Get
            Return _LastError
        End Get
    End Property

    ''' <summary>
    ''' Returns the result of the last copy operation
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Result() As Integer
        Get
            Return _Result
        End Get
    End Property

    ''' <summary>
    ''' Get or set whether to overwrite existing file, if present
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property OverwriteExistingFile() As Boolean
        Set(ByVal Value As Boolean)
            _Overwrite = Value
        End Set
        Get
            Return _Overwrite
        End Get
    End Property

    ''' <summary>
    ''' Sets or gets the ProgressBar which is used to
    ''' display the copy progress
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ProgressBar() As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Set(ByVal Value As Infragistics.Win.UltraWinProgressBar.UltraProgressBar)
            _ProgressBar = Value
        End Set
        Get
            Return _ProgressBar
        End Get
    End Property

    ''' <summary>
    ''' Gets or sets the Ultragrid Cell to display the progressbar
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property EditorCell() As Infragistics.Win.UltraWinGrid.UltraGridCell
        Set(ByVal Value As Infragistics.Win.UltraWinGrid.UltraGridCell)
            _Cell = Value
        End Set
        Get
            Return _Cell
        End Get
    End Property

    ''' <summary>
    ''' Sets or gets the source file
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property CopyFrom() As String
        Set(ByVal Value As String)
            _CopyFrom = Value
        End Set
        Get
            Return _CopyFrom
        End Get
    End Property

    ''' <summary>
    ''' Sets or gets the destination file
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property CopyTo() As String
        Set(ByVal Value As String)
            _CopyTo = Value
        End Set
        Get
            Return _CopyTo
        End Get
    End Property
#End Region


#Region " Public Methods "

    ''' <summary>
    ''' Copies a file from one location to another
    ''' </summary>
    ''' <param name="CopyFrom"></param>
    ''' <param name="CopyTo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CopyFile(ByVal CopyFrom As String, ByVal CopyTo As String) As Integer

        ' Kept in a local so the same delegate instance is passed to the native call for its
        ' whole duration.
        Dim cb As CopyProgressRoutine = AddressOf CopyProgress
        Dim i As Integer

        If _Overwrite Then
            i = CopyFileEx(CopyFrom, CopyTo, cb, 0, 0, 0)
        Else
            ' With overwrite off, an existing destination makes the call return 0 and the
            ' error text describes the existing file.
            i = CopyFileEx(CopyFrom, CopyTo, cb, 0, 0, 1)
        End If

        ' A zero return means failure; the error code must be read before any other native
        ' call can replace it.
        If i = 0 Then
            Dim objException As New System.ComponentModel.Win32Exception(Runtime.InteropServices.Marshal.GetLastWin32Error())
            _LastError = objException.Message
        Else
            ' Cleared on success so a message from an earlier failed copy is not reported
            ' again.
            _LastError = ""
        End If

        Return i
    End Function

    ''' <summary>
    ''' Copies a file in a background thread to prevent locking 
    ''' the main application thread
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CopyFileAsync()

        ' Takes no arguments so it can run as a thread start; source and destination come from
        ' the CopyFrom and CopyTo properties, which must be set first.
        Dim cb As CopyProgressRoutine = AddressOf CopyProgress

        If _Overwrite Then
            _Result = CopyFileEx(CopyFrom, CopyTo, cb, 0, 0, 0)
        Else
            _Result = CopyFileEx(CopyFrom, CopyTo, cb, 0, 0, 1)
        End If

        If Result = 0 Then
            Dim objException As New System.ComponentModel.Win32Exception(Runtime.InteropServices.Marshal.GetLastWin32Error())
            _LastError = objException.Message
        Else
            _LastError = ""
        End If

        ' Raised on the thread that ran the copy, so handlers that touch controls must marshal
        ' to the UI thread themselves.
        RaiseEvent FinishedCopying(_Result, _LastError)

    End Sub
#End Region

#Region " Private Methods "
    ''' <summary>
    ''' Provides callback to update progress of copy operation
    ''' </summary>
    ''' <param name="totalFileSize"></param>
    ''' <param name="totalBytesTransferred"></param>
    ''' <param name="streamSize"></param>
    ''' <param name="streamBytesTransferred"></param>
    ''' <param name="dwStreamNumber"></param>
    ''' <param name="dwCallbackReason"></param>
    ''' <param name="hSourceFile"></param>
    ''' <param name="hDestinationFile"></param>
    ''' <param name="lpData"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CopyProgress(ByVal totalFileSize As Long, _
                            ByVal totalBytesTransferred As Long, _
                            ByVal streamSize As Long, _
                            ByVal streamBytesTransferred As Long, _
                            ByVal dwStreamNumber As Integer, _
                            ByVal dwCallbackReason As Integer, _
                            ByVal hSourceFile As Integer, _
                            ByVal hDestinationFile As Integer, _
                            ByVal lpData As Integer) As Integer

        ' The function never sets a return value, so it returns 0, which CopyFileEx reads as
        ' continue; other values would cancel or stop the copy or end the callbacks. Any
        ' exception is swallowed so a display failure never stops the copy.
        Try
            ' Controls may only be changed on the thread that owns them, so a call from the
            ' copy thread is posted to the progress bar's thread.
            If _ProgressBar IsNot Nothing AndAlso _ProgressBar.InvokeRequired Then
                _ProgressBar.BeginInvoke(New CopyProgressRoutine(AddressOf CopyProgress), totalFileSize, _
                                         totalBytesTransferred, streamSize, streamBytesTransferred, _
                                         dwStreamNumber, dwCallbackReason, hSourceFile, hDestinationFile, lpData)
                Return 0
            End If
            ' Reassigned on every callback, so the cell and progress bar may be changed
            ' between copies.
            _Cell.EditorControl = _ProgressBar
            _Cell.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            ' Percent of bytes copied: 512 of 2048 bytes gives 25. A zero-byte file divides by
            ' zero, and the resulting NaN makes Convert.ToInt32 throw, which the catch
            ' absorbs.
            _Cell.Value = Convert.ToInt32((CDbl(totalBytesTransferred) / CDbl(totalFileSize)) * 100)

        Catch io As Exception
        End Try

    End Function

#End Region

End Class
