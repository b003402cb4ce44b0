/*
 * Declares the managed COM interop types for a fiscal driver COM object, so .NET code can create
 * it, call its methods and read its properties through the runtime's COM wrapper.
 * EpsonFiscalDriverClass and IEpsonFiscalDriver list the same members with the same DispIds. Their
 * extern InternalCall members have no managed body, so each call crosses into the COM object, with
 * strings marshaled as BSTRs. On the event side, a provider finds a connection point on the COM
 * object and keeps a list of sink helpers. On Dispose it unadvises each sink's cookie and then
 * releases the connection point. Init must run before Dispose can do any of that work, because
 * Dispose skips all COM calls while the connection point is null.
 */
namespace comEpsonFiscalDriverLib {
    /// <summary>
    /// Sink object handed to a connection point. It implements the event interface, which has no
    /// members, and carries the cookie for its connection. FHidden hides it from type-library
    /// browsers. ClassInterfaceType.None means COM sees only the interfaces it implements, not an
    /// automatically built class interface.
    /// </summary>
    [global::System.Runtime.InteropServices.TypeLibType(global::System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [global::System.Runtime.InteropServices.ClassInterface(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _IEpsonFiscalDriverEvents_SinkHelper : global::comEpsonFiscalDriverLib._IEpsonFiscalDriverEvents {
        /// <summary>
        /// Cookie for this sink's advise connection. Dispose passes it to Unadvise, and it is
        /// public because the provider reads the field directly.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// Internal, so only code in this assembly can create sink helpers.
        /// </summary>
        internal _IEpsonFiscalDriverEvents_SinkHelper() {
            // Starts at zero. Dispose passes whatever value the field holds at that time to
            // Unadvise.
            this.m_dwCookie = 0;
        }
    }
    
    /// <summary>
    /// Event provider that holds the COM object as a connection-point container and tracks attached
    /// sinks. Implementing IDisposable lets the owner detach all sinks and release the connection
    /// point at a chosen moment.
    /// </summary>
    internal sealed class _IEpsonFiscalDriverEvents_EventProvider : global::comEpsonFiscalDriverLib._IEpsonFiscalDriverEvents_Event, global::System.IDisposable {
        /// <summary>
        /// The COM object passed to the constructor, seen through IConnectionPointContainer. Init
        /// queries it for the connection point.
        /// </summary>
        private global::System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Sink helpers currently attached. Init creates this list, so it stays null until Init
        /// runs. Dispose casts each element to _IEpsonFiscalDriverEvents_SinkHelper, so only sink
        /// helpers may be stored here.
        /// </summary>
        private global::System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null until Init succeeds, and null again after Dispose. Dispose reads null as nothing to
        /// unadvise or release, which also makes a second Dispose skip the COM work.
        /// </summary>
        private global::System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Looks up the connection point for a fixed interface ID and prepares an empty sink list.
        /// It must run before any sink is stored, because both fields it sets are null until then.
        /// </summary>
        private void Init() {
            // Out target for FindConnectionPoint. Null is only its starting value.
            global::System.Runtime.InteropServices.ComTypes.IConnectionPoint pCP = null;
            // Interface ID built from raw bytes with the Guid(byte[]) constructor, which needs
            // exactly 16 bytes. It is passed by ref to FindConnectionPoint as the ID to look up.
            global::System.Guid g = new global::System.Guid(new byte[] {
                    187,
                    89,
                    96,
                    89,
                    48,
                    104,
                    117,
                    73,
                    164,
                    68,
                    58,
                    14,
                    97,
                    66,
                    232,
                    153});
            // Asks the container for the connection point matching g. The result comes back
            // through pCP.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref g, out pCP);
            // Storing the connection point is what later lets Dispose unadvise sinks and release
            // it.
            this.m_ConnectionPoint = pCP;
            // The list is created after the lookup. If FindConnectionPoint throws, both fields are
            // left as they were, and on a first Init that means null, so Dispose skips its COM
            // work.
            this.m_aEventSinkHelpers = new global::System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Receives the COM object. The cast throws InvalidCastException if the object does not
        /// implement IConnectionPointContainer, so an unsuitable container fails here rather than
        /// in Init.
        /// </summary>
        public _IEpsonFiscalDriverEvents_EventProvider(object container) {
            // Only stores the container. No connection point is looked up until Init runs.
            this.m_ConnectionPointContainer = ((global::System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(container));
        }
        
        /// <summary>
        /// Unadvises every sink still attached and releases the connection point, if Init ran.
        /// </summary>
        public void Dispose() {
            // Also keeps a second Dispose from calling Unadvise or ReleaseComObject on a
            // connection point that has already been released.
            if ((this.m_ConnectionPoint != null)) {
                // Each element is cast to the sink helper type here, so any other object in the
                // list would throw InvalidCastException partway through the loop.
                foreach (global::comEpsonFiscalDriverLib._IEpsonFiscalDriverEvents_SinkHelper sink in this.m_aEventSinkHelpers) {
                    // Detaches the sink using its stored cookie. This needs a live connection
                    // point, which is why the loop runs before the release below.
                    this.m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                }
                // Empties the list so that no sink stays recorded against a connection point that
                // is about to be released.
                this.m_aEventSinkHelpers.Clear();
                // Decrements the runtime callable wrapper's reference count for the connection
                // point. It comes after every Unadvise call, because those calls still need the
                // object.
                global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                // Setting the field to null marks the provider as disposed for the guard above.
                this.m_ConnectionPoint = null;
            }
            // Runs on every Dispose call, whether or not there was a connection point to release.
            global::System.GC.SuppressFinalize(this);
        }
    }
    
    /// <summary>
    /// Managed face of the COM class. ComImport makes the runtime create the COM object identified
    /// by the Guid when this class is constructed, and route each extern member to that object.
    /// ComSourceInterfaces names the event source interface in a nul-separated list that ends in a
    /// double nul.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.ComSourceInterfacesAttribute("comEpsonFiscalDriverLib._IEpsonFiscalDriverEvents\0\0")]
    [global::System.Runtime.InteropServices.GuidAttribute("A8BFC8D6-35E5-4639-A8BE-62C9EFAA055C")]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
    public class EpsonFiscalDriverClass : global::comEpsonFiscalDriverLib.IEpsonFiscalDriver, global::comEpsonFiscalDriverLib.EpsonFiscalDriver, global::comEpsonFiscalDriverLib._IEpsonFiscalDriverEvents_Event {
        /// <summary>
        /// InternalCall extern members have no managed body: the runtime forwards each call to the
        /// COM object, and a failing HRESULT reaches the caller as an exception.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(10)]
        public virtual extern void OpenPort() ;
        
        /// <summary>
        /// Each DispId here matches the same-named member of IEpsonFiscalDriver. Late-bound callers
        /// find members by these numbers, so the class and the interface must agree on them.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(11)]
        public virtual extern void ClosePort() ;
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(12)]
        public virtual extern void Purge() ;
        
        /// <summary>
        /// The string is marshaled as a BSTR and the length travels as a separate uint. Nothing
        /// here derives in_buffer_length from in_buffer, so the caller supplies both.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(13)]
        public virtual extern void AddDataField([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] [global::System.Runtime.InteropServices.InAttribute()] string in_buffer, [global::System.Runtime.InteropServices.InAttribute()] uint in_buffer_length) ;
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(14)]
        public virtual extern void SendCommand() ;
        
        /// <summary>
        /// Takes a BSTR path and a uint action code and returns a uint. The meaning of both codes
        /// is defined by the COM object, not by this code.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(18)]
        public virtual extern uint SetLog([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] [global::System.Runtime.InteropServices.InAttribute()] string UserPath, [global::System.Runtime.InteropServices.InAttribute()] uint UserAction) ;
        
        /// <summary>
        /// The BSTR that the COM object returns is converted to a managed string when the call
        /// returns.
        /// </summary>
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(19)]
        public virtual extern string GetExtraField([global::System.Runtime.InteropServices.InAttribute()] uint field_number) ;
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(23)]
        public virtual extern void SendCommandComplete([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] [global::System.Runtime.InteropServices.InAttribute()] string command) ;
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(26)]
        public virtual extern void OpenPortByName([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] [global::System.Runtime.InteropServices.InAttribute()] string port_name) ;
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(27)]
        public virtual extern void ReOpenPortByName([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] [global::System.Runtime.InteropServices.InAttribute()] string port_name) ;
        
        /// <summary>
        /// Takes only the BSTR, unlike AddDataField, which also passes a length.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(33)]
        public virtual extern void addField([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] [global::System.Runtime.InteropServices.InAttribute()] string in_buffer) ;
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(35)]
        public virtual extern void SetMultiPrinter() ;
        
        /// <summary>
        /// Declares only a getter, as do ReturnCode, State, PrinterStatus, FiscalStatus and
        /// APIVersion, so assigning any of them from C# does not compile.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(36)]
        public virtual extern uint LastError { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [global::System.Runtime.InteropServices.DispIdAttribute(36)] get; }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(37)]
        public virtual extern uint ReturnCode { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [global::System.Runtime.InteropServices.DispIdAttribute(37)] get; }
        
        /// <summary>
        /// State, PrinterStatus and FiscalStatus come back as plain uint values. This code does not
        /// interpret their bits.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(38)]
        public virtual extern uint State { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [global::System.Runtime.InteropServices.DispIdAttribute(38)] get; }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(39)]
        public virtual extern uint PrinterStatus { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [global::System.Runtime.InteropServices.DispIdAttribute(39)] get; }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(40)]
        public virtual extern uint FiscalStatus { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [global::System.Runtime.InteropServices.DispIdAttribute(40)] get; }
        
        /// <summary>
        /// Read/write property. The getter and setter share DispId 41, as a COM property's get and
        /// put pair does.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(41)]
        public virtual extern uint BaudRate { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [global::System.Runtime.InteropServices.DispIdAttribute(41)] get; [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [global::System.Runtime.InteropServices.DispIdAttribute(41)] set; }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(42)]
        public virtual extern uint ComPort { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [global::System.Runtime.InteropServices.DispIdAttribute(42)] get; [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [global::System.Runtime.InteropServices.DispIdAttribute(42)] set; }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(43)]
        public virtual extern uint ProtocolType { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [global::System.Runtime.InteropServices.DispIdAttribute(43)] get; [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [global::System.Runtime.InteropServices.DispIdAttribute(43)] set; }
        
        /// <summary>
        /// The getter returns a BSTR, which is marshaled to a managed string.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(44)]
        public virtual extern string APIVersion { [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [global::System.Runtime.InteropServices.DispIdAttribute(44)] get; }
    }
    
    /// <summary>
    /// Interface the COM class implements. With no InterfaceType attribute, a ComImport interface
    /// is treated as dual, so early-bound calls go through vtable slots in declaration order.
    /// Reordering, adding or removing members here, including property accessors, would send calls
    /// to the wrong COM method.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.GuidAttribute("20C263C6-30BA-4E2F-8CC7-8F770F1164E6")]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4288)))]
    public interface IEpsonFiscalDriver {
        
        /// <summary>
        /// The DispIds below repeat those of EpsonFiscalDriverClass one for one.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(10)]
        void OpenPort();
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(11)]
        void ClosePort();
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(12)]
        void Purge();
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(13)]
        void AddDataField([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] [global::System.Runtime.InteropServices.InAttribute()] string in_buffer, [global::System.Runtime.InteropServices.InAttribute()] uint in_buffer_length);
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(14)]
        void SendCommand();
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(18)]
        uint SetLog([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] [global::System.Runtime.InteropServices.InAttribute()] string UserPath, [global::System.Runtime.InteropServices.InAttribute()] uint UserAction);
        
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(19)]
        string GetExtraField([global::System.Runtime.InteropServices.InAttribute()] uint field_number);
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(23)]
        void SendCommandComplete([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] [global::System.Runtime.InteropServices.InAttribute()] string command);
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(26)]
        void OpenPortByName([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] [global::System.Runtime.InteropServices.InAttribute()] string port_name);
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(27)]
        void ReOpenPortByName([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] [global::System.Runtime.InteropServices.InAttribute()] string port_name);
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(33)]
        void addField([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] [global::System.Runtime.InteropServices.InAttribute()] string in_buffer);
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(35)]
        void SetMultiPrinter();
        
        [global::System.Runtime.InteropServices.DispIdAttribute(36)]
        uint LastError { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [global::System.Runtime.InteropServices.DispIdAttribute(36)] get; }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(37)]
        uint ReturnCode { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [global::System.Runtime.InteropServices.DispIdAttribute(37)] get; }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(38)]
        uint State { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [global::System.Runtime.InteropServices.DispIdAttribute(38)] get; }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(39)]
        uint PrinterStatus { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [global::System.Runtime.InteropServices.DispIdAttribute(39)] get; }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(40)]
        uint FiscalStatus { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [global::System.Runtime.InteropServices.DispIdAttribute(40)] get; }
        
        /// <summary>
        /// Accessors take vtable slots where their property is declared, with the getter before the
        /// setter for BaudRate, ComPort and ProtocolType.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(41)]
        uint BaudRate { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [global::System.Runtime.InteropServices.DispIdAttribute(41)] get; [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [global::System.Runtime.InteropServices.DispIdAttribute(41)] set; }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(42)]
        uint ComPort { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [global::System.Runtime.InteropServices.DispIdAttribute(42)] get; [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [global::System.Runtime.InteropServices.DispIdAttribute(42)] set; }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(43)]
        uint ProtocolType { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [global::System.Runtime.InteropServices.DispIdAttribute(43)] get; [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [global::System.Runtime.InteropServices.DispIdAttribute(43)] set; }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(44)]
        string APIVersion { [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [global::System.Runtime.InteropServices.DispIdAttribute(44)] get; }
    }
    
    /// <summary>
    /// The coclass interface: `new EpsonFiscalDriver()` creates an EpsonFiscalDriverClass, and
    /// every call goes through IEpsonFiscalDriver.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.GuidAttribute("20C263C6-30BA-4E2F-8CC7-8F770F1164E6")]
    [global::System.Runtime.InteropServices.CoClassAttribute(typeof(global::comEpsonFiscalDriverLib.EpsonFiscalDriverClass))]
    public interface EpsonFiscalDriver : global::comEpsonFiscalDriverLib.IEpsonFiscalDriver, global::comEpsonFiscalDriverLib._IEpsonFiscalDriverEvents_Event {
    }
    
    /// <summary>
    /// The driver's event interface, the one the EventProvider's Init looks up. It declares no
    /// events.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.GuidAttribute("596059BB-6830-4975-A444-3A0E6142E899")]
    [global::System.Runtime.InteropServices.InterfaceTypeAttribute(global::System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4096)))]
    public interface _IEpsonFiscalDriverEvents {
    }
    
    /// <summary>
    /// Pairs this interface with the event source interface and with the provider type. When an
    /// event on this interface is hooked, the runtime creates an
    /// _IEpsonFiscalDriverEvents_EventProvider and passes the COM object as the constructor's
    /// container. The interface declares no events of its own.
    /// </summary>
    [global::System.Runtime.InteropServices.ComEventInterfaceAttribute(typeof(global::comEpsonFiscalDriverLib._IEpsonFiscalDriverEvents), typeof(global::comEpsonFiscalDriverLib._IEpsonFiscalDriverEvents_EventProvider))]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(16)))]
    public interface _IEpsonFiscalDriverEvents_Event {
    }
}
