/*
 * Hosts a COM file-handling control in Windows Forms and forwards calls and events between the
 * two. AxcFileIO derives from AxHost and, in AttachInterfaces, gets the control's _cFileIO
 * interface into the ocx field; every property and method then checks that field and passes its
 * arguments straight to the control. Events go the other way: CreateSink connects an
 * AxcFileIOEventMulticaster to the control's __cFileIO connection point. The control's callbacks
 * land on the multicaster, which packs them into argument objects and calls the parent's internal
 * Raise methods, and these invoke whatever handlers the host added through the public events.
 * Until AttachInterfaces succeeds, ocx is null and any member call throws
 * InvalidActiveXStateException.
 */
namespace AxFileIOAX {


    /// <summary>
    /// The base constructor passes the same class id as this attribute, and AxHost uses it to
    /// create the ActiveX control. DefaultEvent makes ProgressFileJoin the event the designer wires
    /// up by default.
    /// </summary>
    [System.Windows.Forms.AxHost.ClsidAttribute("{914db9fd-a2f7-46df-98cd-2e546d9925e2}")]
    [System.ComponentModel.DesignTimeVisibleAttribute(true)]
    [System.ComponentModel.DefaultEvent("ProgressFileJoin")]
    public class AxcFileIO : System.Windows.Forms.AxHost {

        /// <summary>
        /// Null until AttachInterfaces casts the hosted object to _cFileIO. Each forwarding member
        /// tests it first and throws rather than making a null call.
        /// </summary>
        private FileIOAX._cFileIO ocx;
        /// <summary>
        /// Created in CreateSink and handed to the connection point as the object the control calls
        /// back into.
        /// </summary>
        private AxcFileIOEventMulticaster eventMulticaster = null;
        /// <summary>
        /// Holds the connection that CreateSink opens. DetachSink closes it so the control stops
        /// calling the multicaster.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        /// <summary>
        /// Backing delegates for the five public events. Each stays null while it has no
        /// subscribers, which is why every Raise method tests for null before invoking.
        /// </summary>
        private __cFileIO_ProgressFileJoinEventHandler _event_ProgressFileJoin;
        private System.EventHandler _event_Done;
        private System.EventHandler _event_Aborted;
        private __cFileIO_ErrorEventHandler _event_Error;
        private __cFileIO_ProgressFileCopyEventHandler _event_ProgressFileCopy;

        /// <summary>
        /// Passes the class id as a string, matching the ClsidAttribute, so AxHost can create the
        /// control.
        /// </summary>
        public AxcFileIO() : 
                base("914db9fd-a2f7-46df-98cd-2e546d9925e2") {
        }

        /// <summary>
        /// Write-only: there is no getter, so the host cannot read the value back through this
        /// wrapper. Hidden serialization keeps the designer from writing it into generated setup
        /// code, and Browsable(false) keeps it out of the property grid.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(1745027074)]
        [System.ComponentModel.Browsable(false)]
        public virtual string DestinationFile {
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DestinationFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DestinationFile = value;
            }
        }

        /// <summary>
        /// Also write-only and hidden like DestinationFile. The value reaches the control
        /// unchanged, with no range check in this wrapper.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027073)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.Browsable(false)]
        public virtual int BufferSize {
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BufferSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BufferSize = value;
            }
        }

        /// <summary>
        /// Read-only, and the control's result comes back typed as object. Unlike the two setters,
        /// it has no Browsable(false).
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027072)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual object FilesCounter {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FilesCounter", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FilesCounter;
            }
        }

        /// <summary>
        /// Each add and remove is marked Synchronized, which locks on this instance so that
        /// concurrent subscribers cannot lose each other's handlers. Delegate.Remove leaves the
        /// list unchanged if the handler was never added.
        /// </summary>
        public event __cFileIO_ProgressFileJoinEventHandler ProgressFileJoin {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this._event_ProgressFileJoin = ((__cFileIO_ProgressFileJoinEventHandler)(System.Delegate.Combine(this._event_ProgressFileJoin, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this._event_ProgressFileJoin = ((__cFileIO_ProgressFileJoinEventHandler)(System.Delegate.Remove(this._event_ProgressFileJoin, value)));
            }
        }

        public event System.EventHandler Done {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this._event_Done = ((System.EventHandler)(System.Delegate.Combine(this._event_Done, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this._event_Done = ((System.EventHandler)(System.Delegate.Remove(this._event_Done, value)));
            }
        }

        public event System.EventHandler Aborted {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this._event_Aborted = ((System.EventHandler)(System.Delegate.Combine(this._event_Aborted, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this._event_Aborted = ((System.EventHandler)(System.Delegate.Remove(this._event_Aborted, value)));
            }
        }

        public event __cFileIO_ErrorEventHandler Error {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this._event_Error = ((__cFileIO_ErrorEventHandler)(System.Delegate.Combine(this._event_Error, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this._event_Error = ((__cFileIO_ErrorEventHandler)(System.Delegate.Remove(this._event_Error, value)));
            }
        }

        public event __cFileIO_ProgressFileCopyEventHandler ProgressFileCopy {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this._event_ProgressFileCopy = ((__cFileIO_ProgressFileCopyEventHandler)(System.Delegate.Combine(this._event_ProgressFileCopy, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this._event_ProgressFileCopy = ((__cFileIO_ProgressFileCopyEventHandler)(System.Delegate.Remove(this._event_ProgressFileCopy, value)));
            }
        }

        /// <summary>
        /// Forwards to the control. Any notice that the abort happened comes back through the
        /// Aborted event, if the control raises it.
        /// </summary>
        public virtual void Abort() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Abort", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Abort();
        }

        /// <summary>
        /// Returns the control's int result as given. This wrapper does not interpret it.
        /// </summary>
        public virtual int FileSize(string sFile) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FileSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.FileSize(sFile);
        }

        public virtual int FileDelete(string sFile) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FileDelete", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.FileDelete(sFile);
        }

        /// <summary>
        /// The text comes first and the file name second, the reverse of what the name might
        /// suggest.
        /// </summary>
        public virtual int FileTextAdd(string sText, string sFile) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FileTextAdd", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.FileTextAdd(sText, sFile);
        }

        public virtual string FileTextRead(string sFile) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FileTextRead", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.FileTextRead(sFile);
        }

        public virtual string FileNameGetPath(string sFileName) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FileNameGetPath", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.FileNameGetPath(sFileName);
        }

        /// <summary>
        /// Unlike its sibling path helpers, this returns object rather than string, so callers must
        /// cast the result.
        /// </summary>
        public virtual object FileNameGetName(string sPath) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FileNameGetName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.FileNameGetName(sPath);
        }

        public virtual string FileNameGetExtention(string sFileName) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FileNameGetExtention", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.FileNameGetExtention(sFileName);
        }

        /// <summary>
        /// The no-argument overload calls the control's Init through reflection with a one-element
        /// argument array holding an empty string, then unboxes the result to int. Through
        /// reflection, an exception thrown by the control arrives wrapped in
        /// TargetInvocationException, whereas Init(string) lets it surface directly.
        /// </summary>
        public virtual int Init() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Init", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] paramsArray = new object[1];
            paramsArray[0] = "";
            System.Reflection.MethodInfo methodInfo = typeof(FileIOAX._cFileIO).GetMethod("Init");
            return ((int)(methodInfo.Invoke(this.ocx, paramsArray)));
        }

        public virtual int Init(string sKey) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Init", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Init(sKey);
        }

        /// <summary>
        /// Forwards one file name to the control and returns its int result.
        /// </summary>
        public virtual int FilesAdd(string sFileName) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FilesAdd", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.FilesAdd(sFileName);
        }

        /// <summary>
        /// Forwards the overwrite flag unchanged and returns the control's int result.
        /// </summary>
        public virtual int JoinFiles(bool bOverWrite) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("JoinFiles", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.JoinFiles(bOverWrite);
        }

        /// <summary>
        /// The offset and length go through as given, with no validation here, so negative or
        /// oversized values reach the control unchecked.
        /// </summary>
        public virtual int CopyFile(string sSource, string sDestination, int lFrom, int lLength, bool bOverWrite) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CopyFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.CopyFile(sSource, sDestination, lFrom, lLength, bOverWrite);
        }

        /// <summary>
        /// AxHost calls this after the control exists. It wraps this host in a multicaster and
        /// registers it with the control's __cFileIO connection point. If that fails, the exception
        /// goes to debug output only: the control still works, but none of the five events will
        /// fire.
        /// </summary>
        protected override void CreateSink() {
            try {
                this.eventMulticaster = new AxcFileIOEventMulticaster(this);
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(FileIOAX.__cFileIO));
            }
            catch (System.Exception ex) {
                System.Diagnostics.Debug.WriteLine("Unable to create sink:Debug.WriteLine(|exception.Message)");
            }
        }

        /// <summary>
        /// Closing the cookie stops callbacks into the multicaster. A failure is written to debug
        /// output instead of being thrown, so teardown continues.
        /// </summary>
        protected override void DetachSink() {
            try {
                this.cookie.Disconnect();
            }
            catch (System.Exception ex) {
                System.Diagnostics.Debug.WriteLine("Unable to detach from sink:Debug.WriteLine(|exception.Message)");
            }
        }

        /// <summary>
        /// GetOcx returns the hosted COM object, and the cast gives the typed interface every
        /// member uses. If the cast throws, the error is only logged, ocx stays null, and every
        /// later member call throws InvalidActiveXStateException.
        /// </summary>
        protected override void AttachInterfaces() {
            try {
                this.ocx = ((FileIOAX._cFileIO)(this.GetOcx()));
            }
            catch (System.Exception ex) {
                System.Diagnostics.Debug.WriteLine("Unable to attach interfaces:Debug.WriteLine(|exception.Message)");
            }
        }

        /// <summary>
        /// Called only by the multicaster. The sender it receives is this control, so handlers
        /// never see the multicaster itself.
        /// </summary>
        internal void RaiseOnProgressFileJoin(object sender, __cFileIO_ProgressFileJoinEvent e) {
            if ((this._event_ProgressFileJoin != null)) {
                this._event_ProgressFileJoin(sender, e);
            }
        }

        internal void RaiseOnDone(object sender, System.EventArgs e) {
            if ((this._event_Done != null)) {
                this._event_Done(sender, e);
            }
        }

        internal void RaiseOnAborted(object sender, System.EventArgs e) {
            if ((this._event_Aborted != null)) {
                this._event_Aborted(sender, e);
            }
        }

        internal void RaiseOnError(object sender, __cFileIO_ErrorEvent e) {
            if ((this._event_Error != null)) {
                this._event_Error(sender, e);
            }
        }

        internal void RaiseOnProgressFileCopy(object sender, __cFileIO_ProgressFileCopyEvent e) {
            if ((this._event_ProgressFileCopy != null)) {
                this._event_ProgressFileCopy(sender, e);
            }
        }
    }

    /// <summary>
    /// Handler type for ProgressFileJoin. Its sender is the AxcFileIO control.
    /// </summary>
    public delegate void __cFileIO_ProgressFileJoinEventHandler(object sender, __cFileIO_ProgressFileJoinEvent e);

    /// <summary>
    /// Carries one join-progress callback as public mutable fields; it does not derive from
    /// EventArgs. Only lFile is read back after the handlers run, so a change a handler makes to
    /// lFile returns to the control, while changes to the other fields are discarded.
    /// </summary>
    public class __cFileIO_ProgressFileJoinEvent {

        public string sFile;

        public int lFile;

        public int lPercent;

        public int lPosition;

        public __cFileIO_ProgressFileJoinEvent(string sFile, int lFile, int lPercent, int lPosition) {
            this.sFile = sFile;
            this.lFile = lFile;
            this.lPercent = lPercent;
            this.lPosition = lPosition;
        }
    }

    public delegate void __cFileIO_ErrorEventHandler(object sender, __cFileIO_ErrorEvent e);

    /// <summary>
    /// Carries the control's error number and description, copied once. Handler edits do not go
    /// back to the control.
    /// </summary>
    public class __cFileIO_ErrorEvent {

        public int lErrNum;

        public string sErrDescription;

        public __cFileIO_ErrorEvent(int lErrNum, string sErrDescription) {
            this.lErrNum = lErrNum;
            this.sErrDescription = sErrDescription;
        }
    }

    public delegate void __cFileIO_ProgressFileCopyEventHandler(object sender, __cFileIO_ProgressFileCopyEvent e);

    /// <summary>
    /// Carries copy progress. Unlike the join arguments, nothing here is copied back to the
    /// control.
    /// </summary>
    public class __cFileIO_ProgressFileCopyEvent {

        public string sFile;

        public int lPercent;

        public int lPosition;

        public __cFileIO_ProgressFileCopyEvent(string sFile, int lPercent, int lPosition) {
            this.sFile = sFile;
            this.lPercent = lPercent;
            this.lPosition = lPosition;
        }
    }

    /// <summary>
    /// ClassInterfaceType.None means COM sees only the implemented __cFileIO interface, which is
    /// what the connection point expects from a sink.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxcFileIOEventMulticaster : FileIOAX.__cFileIO {

        /// <summary>
        /// The host whose Raise methods each callback forwards to. It is set once in the
        /// constructor.
        /// </summary>
        private AxcFileIO parent;

        public AxcFileIOEventMulticaster(AxcFileIO parent) : 
                base() {
            this.parent = parent;
        }

        /// <summary>
        /// lFile is passed by reference. It is copied into the argument object and, after every
        /// handler has run, copied back out. For example, if the control passes 3 and a handler
        /// sets e.lFile to 0, the control sees 0 when the call returns. With no handlers, it gets
        /// back 3 unchanged.
        /// </summary>
        public virtual void ProgressFileJoin(string sFile, ref int lFile, int lPercent, int lPosition) {
            __cFileIO_ProgressFileJoinEvent e = new __cFileIO_ProgressFileJoinEvent(sFile, lFile, lPercent, lPosition);
            this.parent.RaiseOnProgressFileJoin(this.parent, e);
            lFile = e.lFile;
        }

        /// <summary>
        /// Creates a fresh EventArgs for each callback, with the parent as sender.
        /// </summary>
        public virtual void Done() {
            this.parent.RaiseOnDone(this.parent, new System.EventArgs());
        }

        public virtual void Aborted() {
            this.parent.RaiseOnAborted(this.parent, new System.EventArgs());
        }

        /// <summary>
        /// Wraps the control's error number and text unchanged and forwards them to the parent's
        /// Error handlers.
        /// </summary>
        public virtual void Error(int lErrNum, string sErrDescription) {
            this.parent.RaiseOnError(this.parent, new __cFileIO_ErrorEvent(lErrNum, sErrDescription));
        }

        /// <summary>
        /// Forwards copy progress by value. Unlike ProgressFileJoin, nothing is passed back to the
        /// control.
        /// </summary>
        public virtual void ProgressFileCopy(string sFile, int lPercent, int lPosition) {
            this.parent.RaiseOnProgressFileCopy(this.parent, new __cFileIO_ProgressFileCopyEvent(sFile, lPercent, lPosition));
        }
    }
}
