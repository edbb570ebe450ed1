' Stand-in for SQL Server: Windows sign-in. The client's SSPI token in LOGIN7 is a Kerberos (or
' SPNEGO) token from GSSAPI; it is accepted with MIT GSSAPI (libgssapi_krb5, Debian's
' libgssapi-krb5-2) against the service key in KRB5_KTNAME (stubs/Kerberos/realm.sh sets it up).
Module Kerberos
    Private Structure GssBuffer
        Public Length As UIntPtr
        Public Value As IntPtr
    End Structure

    Private Declare Function gss_accept_sec_context Lib "libgssapi_krb5.so.2" (ByRef minor As UInteger, ByRef context As IntPtr, cred As IntPtr, ByRef input As GssBuffer, bindings As IntPtr, ByRef source As IntPtr, mech As IntPtr, ByRef output As GssBuffer, flags As IntPtr, time As IntPtr, delegated As IntPtr) As UInteger
    Private Declare Function gss_display_name Lib "libgssapi_krb5.so.2" (ByRef minor As UInteger, name As IntPtr, ByRef output As GssBuffer, nameType As IntPtr) As UInteger
    Private Declare Function gss_release_buffer Lib "libgssapi_krb5.so.2" (ByRef minor As UInteger, ByRef buffer As GssBuffer) As UInteger
    Private Declare Function gss_release_name Lib "libgssapi_krb5.so.2" (ByRef minor As UInteger, ByRef name As IntPtr) As UInteger
    Private Declare Function gss_delete_sec_context Lib "libgssapi_krb5.so.2" (ByRef minor As UInteger, ByRef context As IntPtr, output As IntPtr) As UInteger

    ''' <summary>The client's principal (user@REALM) when the token is a valid sign-in for this service, else Nothing.</summary>
    Function Accept(token As Byte()) As String
        If token.Length = 0 Then Return Nothing
        Dim minor As UInteger, context, source As IntPtr, output, name As GssBuffer
        Dim pin = Runtime.InteropServices.GCHandle.Alloc(token, Runtime.InteropServices.GCHandleType.Pinned)
        Try
            Dim input As New GssBuffer With {.Length = New UIntPtr(CUInt(token.Length)), .Value = pin.AddrOfPinnedObject()}
            Dim major = gss_accept_sec_context(minor, context, IntPtr.Zero, input, IntPtr.Zero, source, IntPtr.Zero, output, IntPtr.Zero, IntPtr.Zero, IntPtr.Zero)
            gss_release_buffer(minor, output)
            If major <> 0 Then Return Nothing
            gss_display_name(minor, source, name, IntPtr.Zero)
            Dim user = Runtime.InteropServices.Marshal.PtrToStringAnsi(name.Value, CInt(name.Length.ToUInt32()))
            gss_release_buffer(minor, name)
            Return user
        Finally
            pin.Free()
            If source <> IntPtr.Zero Then gss_release_name(minor, source)
            If context <> IntPtr.Zero Then gss_delete_sec_context(minor, context, IntPtr.Zero)
        End Try
    End Function
End Module
