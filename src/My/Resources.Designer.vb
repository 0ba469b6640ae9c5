Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  The program's strings, images and sounds, read from My\Resources.resx.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("RFIDVerification.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = Value
            End Set
        End Property

        Friend ReadOnly Property audError() As Byte()
            Get
                Return CType(ResourceManager.GetObject("audError", resourceCulture), Byte())
            End Get
        End Property

        Friend ReadOnly Property Core__Small_() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Core__Small_", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CoreDisconnected__Small_() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CoreDisconnected__Small_", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MessageNoVerification() As String
            Get
                Return ResourceManager.GetString("MessageNoVerification", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pass() As Byte()
            Get
                Return CType(ResourceManager.GetObject("Pass", resourceCulture), Byte())
            End Get
        End Property

        Friend ReadOnly Property RECORD_SAVE_FAILED() As String
            Get
                Return ResourceManager.GetString("RECORD_SAVE_FAILED", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RECORD_SAVE_FAILED_NO_RECOD_SAVED() As String
            Get
                Return ResourceManager.GetString("RECORD_SAVE_FAILED_NO_RECOD_SAVED", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RECORD_SAVE_SUCCESS() As String
            Get
                Return ResourceManager.GetString("RECORD_SAVE_SUCCESS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RS_MODULE_NAME() As String
            Get
                Return ResourceManager.GetString("RS_MODULE_NAME", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MsgValidationHeader() As String
            Get
                Return ResourceManager.GetString("MsgValidationHeader", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MsgValidateLibrarySysIDError() As String
            Get
                Return ResourceManager.GetString("MsgValidateLibrarySysIDError", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MsgValidateLibraryNameError() As String
            Get
                Return ResourceManager.GetString("MsgValidateLibraryNameError", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MsgValidateLibraryLine1Error() As String
            Get
                Return ResourceManager.GetString("MsgValidateLibraryLine1Error", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MsgValidateRFIDDB_PathError() As String
            Get
                Return ResourceManager.GetString("MsgValidateRFIDDB_PathError", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MsgValidateRFIDDB_BackupPathError() As String
            Get
                Return ResourceManager.GetString("MsgValidateRFIDDB_BackupPathError", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MsgValidateReadCycleCountError() As String
            Get
                Return ResourceManager.GetString("MsgValidateReadCycleCountError", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
