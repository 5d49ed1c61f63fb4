/*
 * Declares .NET wrappers for a COM ActiveX control that offers an about box and string Encrypt and
 * Decrypt calls, plus enums of crypto constants. Calls on CryptXClass go straight into the control
 * through the listed dispatch IDs, with strings marshaled as BSTR. __CryptX_Event ties the
 * control's source interface to __CryptX_EventProvider. That provider must be built from the
 * control's runtime wrapper and then have Init run. Init finds the connection point, and
 * finalization unadvises each tracked sink helper and releases that point.
 */
using System;
using System.Collections;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;

namespace CryptXCtl
{
    /// <summary>
    /// FLicensed means creating the control requires a valid license on the machine.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl), ClassInterface(ClassInterfaceType.None), Guid("5F9B4C5C-31D7-428B-94EF-CDCE522CFB62"), ComSourceInterfaces("CryptXCtl.__CryptX\0\0")]
    public class CryptXClass : _CryptX, CryptX, __CryptX_Event
    {
        /// <summary>
        /// DispId -552 is the standard dispatch ID for a control's about box.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-552)]
        public virtual extern void About();
        /// <summary>
        /// The control does the work; the string goes in and comes back as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x60030006)]
        public virtual extern string Encrypt([MarshalAs(UnmanagedType.BStr)] [In] string Data);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x60030007)]
        public virtual extern string Decrypt([MarshalAs(UnmanagedType.BStr)] [In] string Data);
    }
    [ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class __CryptX_SinkHelper : __CryptX
    {
        /// <summary>
        /// Holds the connection-point cookie; zero means the sink is not advised.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// A zero cookie marks a helper that has not been advised.
        /// </summary>
        internal __CryptX_SinkHelper()
        {
            this.m_dwCookie = 0;
        }
    }
    internal sealed partial class __CryptX_EventProvider : __CryptX_Event, IDisposable
    {
        /// <summary>
        /// Set by the constructor; Init depends on it being present.
        /// </summary>
        private IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Created only in Init; the finalizer reads it only when a connection point exists, so it
        /// is never read while null.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        private IConnectionPoint m_ConnectionPoint;

        private void Init()
        {
            // The IID bytes must stay in this order: the Guid(byte[]) constructor reads the first
            // three fields little-endian, so reordering yields a different interface id and
            // FindConnectionPoint fails.
            Guid riid = new Guid(new byte[] { 7, 0xb0, 0xd4, 0x74, 0xba, 0x48, 0x60, 0x42, 0x87, 0xd1, 0xa5, 0xe0, 0xcf, 0xc6, 0xbd, 0xe7 });
            // The ComTypes declaration returns void, so a failing HRESULT throws COMException,
            // leaving m_ConnectionPoint null and the helper list uncreated.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref riid, out this.m_ConnectionPoint);
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public __CryptX_EventProvider(object RCWObject)
        {
            // Throws InvalidCastException here if the object does not implement
            // IConnectionPointContainer; Init must run before m_ConnectionPoint or
            // m_aEventSinkHelpers are used.
            this.m_ConnectionPointContainer = (IConnectionPointContainer) RCWObject;
        }

        public void Dispose()
        {
            // Runs the object Finalize through reflection, then suppresses the real finalizer so
            // cleanup cannot run a second time on collection.
            typeof(object).GetMethod("Finalize", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(this, null);
            GC.SuppressFinalize(this);
        }

        ~__CryptX_EventProvider()
        {
            // Skips all cleanup when Init never ran or FindConnectionPoint threw.
            if (this.m_ConnectionPoint != null)
            {
                foreach (__CryptX_SinkHelper helper in this.m_aEventSinkHelpers)
                {
                    // Each tracked helper's cookie is handed back, so the control stops calling
                    // into it.
                    this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                }
                // Nulling after release makes any later pass skip the block instead of releasing
                // twice.
                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                this.m_ConnectionPoint = null;
            }
        }
    }
    /// <summary>
    /// CoClass lets C# code write new CryptX() and get a CryptXClass instance. The Guid is the same
    /// one _CryptX carries.
    /// </summary>
    [ComImport, CoClass(typeof(CryptXClass)), Guid("55F8A9A0-5F7A-4DB2-B566-88CB10FBE09E")]
    public interface CryptX : _CryptX, __CryptX_Event
    {
    }
    [Guid("74D4B007-48BA-4260-87D1-A5E0CFC6BDE7"), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface __CryptX
    {
    }
    /// <summary>
    /// Links the source interface to the provider type that manages its sinks.
    /// </summary>
    [ComEventInterface(typeof(__CryptX), typeof(__CryptX_EventProvider)), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface __CryptX_Event
    {
    }
    [Guid("DD06950E-C9A2-42E9-AF1B-38B8F60D6422")]
    public enum DigitalSignature
    {
        /// <summary>
        /// Only one provider type value is defined.
        /// </summary>
        CRYPT_PROV_RSA_FULL = 1
    }
    [Guid("470EA771-236F-491F-8429-9643CC377A28")]
    public enum EncryptionAlgorithm
    {
        /// <summary>
        /// The encryption values sit in the 0x66xx and 0x68xx range, apart from the hashing values.
        /// </summary>
        CRYPT_CALG_RC2 = 0x6602,
        CRYPT_CALG_RC4 = 0x6801,
        CRYPT_CALG_DES = 0x6601,
        CRYPT_CALG_3DES = 0x6603,
        CRYPT_CALG_3DES_112 = 0x6609
    }
    [Guid("48DC8167-052D-49D6-86D8-7E36A1D158FB")]
    public enum EncryptionProvider
    {
        /// <summary>
        /// Plain indices 0 to 2, unlike the other enums, which carry fixed codes.
        /// </summary>
        CRYPT_MS_DEF_PROV = 0,
        CRYPT_MS_ENHANCED_PROV = 1,
        CRYPT_MS_STRONG_PROV = 2
    }
    [Guid("6983B6D0-D277-4B9A-9BCF-1EC0B5FF046F")]
    public enum HashingAlgorithm
    {
        /// <summary>
        /// Hashing values sit in the 0x80xx range, so they never collide with EncryptionAlgorithm
        /// values.
        /// </summary>
        CRYPT_MD2 = 0x8001,
        CRYPT_MD4 = 0x8002,
        CRYPT_MD5 = 0x8003,
        CRYPT_SHA = 0x8004
    }
    /// <summary>
    /// A dual, dispatchable interface, so callers can bind either through the vtable or by DispId.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("55F8A9A0-5F7A-4DB2-B566-88CB10FBE09E")]
    public interface _CryptX
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-552)]
        void About();
        /// <summary>
        /// These DispIds must match the ones on CryptXClass, or calls reach a different member.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030006)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string Encrypt([MarshalAs(UnmanagedType.BStr), In] string Data);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030007)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string Decrypt([MarshalAs(UnmanagedType.BStr), In] string Data);
    }
}
