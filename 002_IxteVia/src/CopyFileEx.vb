<Serializable()> Public Class ProgressEventArgs
    Inherits System.EventArgs

    Private mTotalBytes As Int64
    Private mBytesReadSoFar As Int64
    Private mRowID As Integer

    Public ReadOnly Property FileSize() As Int64
        Get
            Return mTotalBytes
        End Get
    End Property

    Public ReadOnly Property GridRowID() As Integer
        Get
            Return mRowID
        End Get
    End Property

    Public ReadOnly Property TotalRead() As Int64
        Get
            Return mBytesReadSoFar
        End Get
    End Property

    Public Sub New(ByVal total As Int64, ByVal thusfar As Int64, ByVal thisrowID As Integer)
        mTotalBytes = total
        mBytesReadSoFar = thusfar
        mRowID = thisrowID
    End Sub
End Class

<Serializable()> Public Class FileAlreadyExistsException
    Inherits Exception

    Public Sub New(ByVal Message As String)
        MyBase.New(Message)
    End Sub
End Class

Public Class CopyFileEx

    Dim mReadBuffer() As Byte
    Public mReadStream As System.IO.FileStream
    Dim mWriteBuffer() As Byte
    Public mWriteStream As System.IO.FileStream
    Dim mBufferSize As Integer
    Dim IsCancelled As Boolean = False
    ' The first read or write error of the running copy, which then ends as Failed.
    Dim mError As Exception

    Dim mFinished As New Threading.ManualResetEvent(False)
    Dim mWriteWait As New Threading.AutoResetEvent(True)

    Dim mFileSize As Int64
    Dim mReadSoFar As Int64

    Dim mLockObject As New Object

    Dim gRowID As Integer

    Public Event Progress As ProgressEventHandler

    Public Sub New()
        ' The default buffer is 131072 bytes (128 KiB). After the first read of a 1 MiB file,
        ' TotalRead is 131072 and FileSize is 1048576.
        Me.New(131072)
    End Sub

    Public Sub New(ByVal bufferSize As Integer)
        mBufferSize = bufferSize
    End Sub

    Public Overridable Function CopyFile(ByVal source As String, ByVal destination As String, ByVal overwrite As Boolean, ByVal rowID As Integer) As CopyFileResults
        ' One copy at a time per instance, because the buffers, streams, events and counters
        ' are all instance fields shared with the callbacks.
        SyncLock mLockObject
            Dim fiSoruce, fidest As IO.FileInfo
            fiSoruce = New IO.FileInfo(source)
            fidest = New IO.FileInfo(destination)

            gRowID = rowID

            If overwrite AndAlso fidest.Exists Then
                fidest.Delete()
            ElseIf Not overwrite AndAlso fidest.Exists Then
                Try
                    ' A destination of the same size counts as already copied. If either
                    ' length cannot be read, the copy goes ahead and FileMode.Create truncates
                    ' the destination.
                    If Not fiSoruce.Length = fidest.Length Then
                        'need to delete and try to copy it
                        fidest.Delete()
                    Else
                        'must be success... file exists and same size
                        Return CopyFileResults.Success
                    End If
                Catch ex As Exception
                    'just failed to get info, try to copy it?
                End Try
            End If

            Try
                ' VB ReDim takes the upper bound, so each buffer holds mBufferSize + 1 bytes.
                ' Only mBufferSize bytes are ever read into it.
                ReDim mReadBuffer(mBufferSize)
                ReDim mWriteBuffer(mBufferSize)
                mReadSoFar = 0
                IsCancelled = False
                mError = Nothing
                Array.Clear(mReadBuffer, 0, UBound(mReadBuffer))
                Array.Clear(mWriteBuffer, 0, UBound(mWriteBuffer))
                mFinished.Reset()
                ' The write gate starts open so the first ReadCallBack can pass it. Each
                ' WriteCallBack reopens it when its write has ended.
                mWriteWait.Set()

                mFileSize = fiSoruce.Length

                mReadStream = New System.IO.FileStream(source, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read, mBufferSize, IO.FileOptions.Asynchronous)
                ' FileShare.Delete lets the destination be deleted while this stream still
                ' holds it open.
                mWriteStream = New System.IO.FileStream(destination, IO.FileMode.Create, IO.FileAccess.Write, IO.FileShare.Delete, mBufferSize, IO.FileOptions.Asynchronous)
                ' Reads run as a chain: each ReadCallBack queues a write and starts the next
                ' read. A zero-byte read sets mFinished.
                mReadStream.BeginRead(mReadBuffer, 0, mBufferSize, AddressOf ReadCallBack, mReadStream)
                mFinished.WaitOne()
                ' The last read may finish before its write does. Waiting on the gate holds
                ' the streams open until that write has released it.
                mWriteWait.WaitOne()
                If mError IsNot Nothing AndAlso Not IsCancelled Then Return CopyFileResults.Failed

            Catch ex As Exception
                Return CopyFileResults.Failed
            Finally
                Try
                    mWriteStream.Close()
                    mReadStream.Close()
                Catch ex As Exception

                End Try
                ' The gate is opened again, so a CancelCopy after the copy does not wait for it.
                mWriteWait.Set()
            End Try

            If Not IsCancelled Then
                Return CopyFileResults.Success
            Else
                Return CopyFileResults.Cancelled
            End If
        End SyncLock
    End Function

    Public Sub CancelCopy()
        IsCancelled = True
        ' Waiting on the write gate keeps the streams from closing in the middle of a write.
        mWriteWait.WaitOne()
        mFinished.Set()
        Try

            mWriteStream.Close()
        Catch ex As Exception

        End Try
        Try
            mReadStream.Close()
        Catch ex As Exception

        End Try
        ' The gate is handed back, so the running CopyFile can pass it and later copies can use it.
        mWriteWait.Set()
    End Sub

    Protected Overridable Sub onProgress(ByVal e As ProgressEventArgs)
        RaiseEvent Progress(Me, e)
    End Sub

    Protected Overridable Sub ReadCallBack(ByVal ar As IAsyncResult)
        Dim numRead As Integer
        Dim thisStream As System.IO.FileStream
        thisStream = CType(ar.AsyncState, IO.FileStream)
        Try
            numRead = thisStream.EndRead(ar)
        Catch ex As Exception
            ' numRead stays 0, so the copy ends here as failed.
            mError = ex
        End Try


        If numRead > 0 Then
            Dim writing As Boolean = False
            Try
                mReadSoFar += numRead
                ' Progress counts bytes read, not written. It is raised on a thread-pool
                ' thread, so form handlers must marshal to the UI thread.
                Dim sender As New ProgressEventArgs(mFileSize, mReadSoFar, gRowID)
                onProgress(sender)
                '-- Copy the buffer so that we can start writing it
                mWriteWait.WaitOne()
                mReadBuffer.CopyTo(mWriteBuffer, 0)
                mWriteStream.BeginWrite(mWriteBuffer, 0, numRead, AddressOf WriteCallBack, mWriteStream)
                writing = True
                '-- Finally start another read operation
                thisStream.BeginRead(mReadBuffer, 0, mBufferSize, AddressOf ReadCallBack, thisStream)
            Catch ex As Exception
                ' No read is left running to end the copy, so it ends here as failed. A write that
                ' did not start hands the gate back itself.
                mError = ex
                If Not writing Then mWriteWait.Set()
                mFinished.Set()
            End Try
        Else
            mFinished.Set()
        End If
    End Sub

    Protected Overridable Sub WriteCallBack(ByVal ar As IAsyncResult)
        Try
            CType(ar.AsyncState, IO.FileStream).EndWrite(ar)
        Catch ex As Exception
            mError = ex
        End Try
        Try
            mWriteWait.Set()
        Catch ex As Exception

        End Try
    End Sub

    Public Overridable ReadOnly Property BufferSize() As Integer
        Get
            Return mBufferSize
        End Get
    End Property

End Class
