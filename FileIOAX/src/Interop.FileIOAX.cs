/*
 * Wraps a COM file object for .NET: _cFileIO declares its methods and properties, and cFileIOClass
 * binds them so each call goes to the COM object. __cFileIO is the dispatch interface the object
 * calls back on. Adding a handler to a cFileIOClass event reaches __cFileIO_EventProvider, which
 * finds the object's connection point for __cFileIO, advises a new __cFileIO_SinkHelper holding
 * that one delegate, and keeps the sink in a shared list. When the object fires a callback, each
 * advised sink forwards it to its delegate if that delegate is set. Removing a handler unadvises
 * the first matching sink, and removing the last sink of any kind releases the connection point,
 * so the next add looks it up again.
 */
using System;
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;
using System.Threading;
namespace FileIOAX
{
	/// <summary>
	/// Dispatch-only callback interface that the COM object calls on every advised sink; an
	/// incoming call is routed by DispId, so these numbers must match the object's event numbering.
	/// </summary>
	[ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("2E15281D-F650-46FB-B4B2-E1D219E02383"), TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FHidden)]
	public interface __cFileIO
	{
		/// <summary>
		/// lFile is passed in and out, so a handler may change it and the new value goes back to
		/// the object when the call returns.
		/// </summary>
		[DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void ProgressFileJoin([In][MarshalAs(UnmanagedType.BStr)] string sFile, [In][Out] ref int lFile, [In] int lPercent, [In] int lPosition);

		[DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Done();

		[DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Aborted();

		[DispId(4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Error([In] int lErrNum, [In][MarshalAs(UnmanagedType.BStr)] string sErrDescription);

		/// <summary>
		/// Carries the same percent and position pair as ProgressFileJoin but has no in/out file
		/// argument, so a handler cannot send anything back.
		/// </summary>
		[DispId(5), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void ProgressFileCopy([In][MarshalAs(UnmanagedType.BStr)] string sFile, [In] int lPercent, [In] int lPosition);
	}

	/// <summary>
	/// Sink handed to IConnectionPoint.Advise; it implements all five callbacks, but the provider
	/// sets only one delegate per sink, so every callback except that one does nothing.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FHidden), ClassInterface(ClassInterfaceType.None)]
	public sealed class __cFileIO_SinkHelper : __cFileIO
	{
		public __cFileIO_ProgressFileJoinEventHandler m_ProgressFileJoinDelegate;

		public __cFileIO_DoneEventHandler m_DoneDelegate;

		public __cFileIO_AbortedEventHandler m_AbortedDelegate;

		public __cFileIO_ErrorEventHandler m_ErrorDelegate;

		public __cFileIO_ProgressFileCopyEventHandler m_ProgressFileCopyDelegate;

		/// <summary>
		/// Cookie that Advise writes and Unadvise needs when this sink's handler is removed; it
		/// stays 0 until Advise succeeds.
		/// </summary>
		public int m_dwCookie;

		public void ProgressFileJoin(string sFile, ref int lFile, int lPercent, int lPosition)
		{
			// The null checks are needed because the provider advises a sink before storing its
			// delegate, and because the object calls the other four callbacks on this sink too,
			// where the delegates are null.
			if (m_ProgressFileJoinDelegate != null)
			{
				// Passing lFile by ref lets a handler's change flow back through this method's own
				// ref parameter to the calling object.
				m_ProgressFileJoinDelegate(sFile, ref lFile, lPercent, lPosition);
			}
		}

		public void Done()
		{
			if (m_DoneDelegate != null)
			{
				m_DoneDelegate();
			}
		}

		public void Aborted()
		{
			if (m_AbortedDelegate != null)
			{
				m_AbortedDelegate();
			}
		}

		public void Error(int lErrNum, string sErrDescription)
		{
			if (m_ErrorDelegate != null)
			{
				m_ErrorDelegate(lErrNum, sErrDescription);
			}
		}

		public void ProgressFileCopy(string sFile, int lPercent, int lPosition)
		{
			if (m_ProgressFileCopyDelegate != null)
			{
				m_ProgressFileCopyDelegate(sFile, lPercent, lPosition);
			}
		}

		/// <summary>
		/// Internal, so only code in this assembly creates sinks; every field starts cleared, and
		/// the provider fills in the cookie and one delegate afterwards.
		/// </summary>
		internal __cFileIO_SinkHelper()
		{
			m_dwCookie = 0;
			m_ProgressFileJoinDelegate = null;
			m_DoneDelegate = null;
			m_AbortedDelegate = null;
			m_ErrorDelegate = null;
			m_ProgressFileCopyDelegate = null;
		}
	}

	/// <summary>
	/// Delegate types for the five callbacks, hidden from COM; their signatures mirror __cFileIO,
	/// so a sink passes its arguments straight through.
	/// </summary>
	[ComVisible(false)]
	public delegate void __cFileIO_ProgressFileJoinEventHandler([In][MarshalAs(UnmanagedType.BStr)] string sFile, [In][Out] ref int lFile, [In] int lPercent, [In] int lPosition);

	[ComVisible(false)]
	public delegate void __cFileIO_DoneEventHandler();

	[ComVisible(false)]
	public delegate void __cFileIO_AbortedEventHandler();

	[ComVisible(false)]
	public delegate void __cFileIO_ErrorEventHandler([In] int lErrNum, [In][MarshalAs(UnmanagedType.BStr)] string sErrDescription);

	[ComVisible(false)]
	public delegate void __cFileIO_ProgressFileCopyEventHandler([In][MarshalAs(UnmanagedType.BStr)] string sFile, [In] int lPercent, [In] int lPosition);

	internal sealed partial class __cFileIO_EventProvider : __cFileIO_Event, IDisposable
	{
		/// <summary>
		/// Set once by the constructor and used only in Init to look up the connection point.
		/// </summary>
		private IConnectionPointContainer m_ConnectionPointContainer;

		/// <summary>
		/// Sinks for all five events share this list, so the connection point stays open while any
		/// sink remains; the list is null before the first add and after the last remove.
		/// </summary>
		private ArrayList m_aEventSinkHelpers;

		/// <summary>
		/// Null before the first add and after the last removal; every add method tests it to
		/// decide whether Init must run.
		/// </summary>
		private IConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Looks up the connection point whose interface id is the GUID on __cFileIO, then starts
		/// an empty list; if FindConnectionPoint throws, both fields stay null and the next add
		/// retries.
		/// </summary>
		private void Init()
		{
			Guid iidSink = typeof(__cFileIO).GUID;
			m_ConnectionPointContainer.FindConnectionPoint(ref iidSink, out m_ConnectionPoint);
			m_aEventSinkHelpers = new ArrayList();
		}

		public void add_ProgressFileJoin(__cFileIO_ProgressFileJoinEventHandler value)
		{
			// Locking on the provider serialises every add and remove, so Init runs once per open
			// connection point and the list and cookies change together.
			Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				__cFileIO_SinkHelper sinkHelper = new __cFileIO_SinkHelper();
				// Advise comes before the delegate is stored and before the sink enters the list;
				// if Advise throws, the sink is dropped and nothing is recorded.
				m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
				sinkHelper.m_ProgressFileJoinDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Walks the list from the front and removes only the first sink whose join delegate equals
		/// value, so a handler added twice needs two removes; an unknown value or an unused
		/// provider changes nothing.
		/// </summary>
		public void remove_ProgressFileJoin(__cFileIO_ProgressFileJoinEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null)
				{
					// count is read before RemoveAt, so count greater than 1 below means other
					// sinks, of any event kind, are still listed.
					int count = m_aEventSinkHelpers.Count;
					int index = 0;
					if (0 < count)
					{
						while (true)
						{
							__cFileIO_SinkHelper sinkHelper = (__cFileIO_SinkHelper)m_aEventSinkHelpers[index];
							if (sinkHelper.m_ProgressFileJoinDelegate != null && sinkHelper.m_ProgressFileJoinDelegate.Equals(value))
							{
								m_aEventSinkHelpers.RemoveAt(index);
								// Unadvise stops the object calling this sink; the sink has
								// already left the list, and the list index was not advanced past
								// it.
								m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								// Example: with a join sink and a Done sink listed, removing the
								// join handler sees count 2 and keeps the connection point;
								// removing the Done handler next sees count 1 and releases it.
								if (count > 1)
								{
									break;
								}
								// Releasing the connection point and nulling both fields returns
								// the provider to its unused state, so a later add runs Init
								// again.
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
								break;
							}
							index++;
							// The loop ends once every index below the starting count has been
							// checked without a match.
							if (index >= count)
							{
								break;
							}
						}
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Same steps as add_ProgressFileJoin, storing the delegate in the sink's Done slot.
		/// </summary>
		public void add_Done(__cFileIO_DoneEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				__cFileIO_SinkHelper sinkHelper = new __cFileIO_SinkHelper();
				m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
				sinkHelper.m_DoneDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Same search as remove_ProgressFileJoin but it matches only the Done slot, so an equal
		/// delegate added to another event is left in place.
		/// </summary>
		public void remove_Done(__cFileIO_DoneEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					int index = 0;
					if (0 < count)
					{
						while (true)
						{
							__cFileIO_SinkHelper sinkHelper = (__cFileIO_SinkHelper)m_aEventSinkHelpers[index];
							if (sinkHelper.m_DoneDelegate != null && sinkHelper.m_DoneDelegate.Equals(value))
							{
								m_aEventSinkHelpers.RemoveAt(index);
								m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								if (count > 1)
								{
									break;
								}
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
								break;
							}
							index++;
							if (index >= count)
							{
								break;
							}
						}
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Same steps as add_ProgressFileJoin, storing the delegate in the sink's Aborted slot.
		/// </summary>
		public void add_Aborted(__cFileIO_AbortedEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				__cFileIO_SinkHelper sinkHelper = new __cFileIO_SinkHelper();
				m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
				sinkHelper.m_AbortedDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Matches only the Aborted slot and releases the connection point when the last listed
		/// sink goes.
		/// </summary>
		public void remove_Aborted(__cFileIO_AbortedEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					int index = 0;
					if (0 < count)
					{
						while (true)
						{
							__cFileIO_SinkHelper sinkHelper = (__cFileIO_SinkHelper)m_aEventSinkHelpers[index];
							if (sinkHelper.m_AbortedDelegate != null && sinkHelper.m_AbortedDelegate.Equals(value))
							{
								m_aEventSinkHelpers.RemoveAt(index);
								m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								if (count > 1)
								{
									break;
								}
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
								break;
							}
							index++;
							if (index >= count)
							{
								break;
							}
						}
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Same steps as add_ProgressFileJoin, storing the delegate in the sink's Error slot.
		/// </summary>
		public void add_Error(__cFileIO_ErrorEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				__cFileIO_SinkHelper sinkHelper = new __cFileIO_SinkHelper();
				m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
				sinkHelper.m_ErrorDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Matches only the Error slot and releases the connection point when the last listed sink
		/// goes.
		/// </summary>
		public void remove_Error(__cFileIO_ErrorEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					int index = 0;
					if (0 < count)
					{
						while (true)
						{
							__cFileIO_SinkHelper sinkHelper = (__cFileIO_SinkHelper)m_aEventSinkHelpers[index];
							if (sinkHelper.m_ErrorDelegate != null && sinkHelper.m_ErrorDelegate.Equals(value))
							{
								m_aEventSinkHelpers.RemoveAt(index);
								m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								if (count > 1)
								{
									break;
								}
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
								break;
							}
							index++;
							if (index >= count)
							{
								break;
							}
						}
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Same steps as add_ProgressFileJoin, storing the delegate in the sink's copy-progress
		/// slot.
		/// </summary>
		public void add_ProgressFileCopy(__cFileIO_ProgressFileCopyEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				__cFileIO_SinkHelper sinkHelper = new __cFileIO_SinkHelper();
				m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
				sinkHelper.m_ProgressFileCopyDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Matches only the copy-progress slot and releases the connection point when the last
		/// listed sink goes.
		/// </summary>
		public void remove_ProgressFileCopy(__cFileIO_ProgressFileCopyEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					int index = 0;
					if (0 < count)
					{
						while (true)
						{
							__cFileIO_SinkHelper sinkHelper = (__cFileIO_SinkHelper)m_aEventSinkHelpers[index];
							if (sinkHelper.m_ProgressFileCopyDelegate != null && sinkHelper.m_ProgressFileCopyDelegate.Equals(value))
							{
								m_aEventSinkHelpers.RemoveAt(index);
								m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								if (count > 1)
								{
									break;
								}
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
								break;
							}
							index++;
							if (index >= count)
							{
								break;
							}
						}
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Casting a COM object to this interface queries it, so the cast throws
		/// InvalidCastException if pUnk does not expose IConnectionPointContainer; no connection
		/// point is sought until the first add.
		/// </summary>
		public __cFileIO_EventProvider(object pUnk)
		{
			m_ConnectionPointContainer = (IConnectionPointContainer)pUnk;
		}

		/// <summary>
		/// Runs the provider's finalization work now and then suppresses the later finalizer call,
		/// so that work does not run a second time.
		/// </summary>
		public void Dispose()
		{
			Finalize();
			GC.SuppressFinalize(this);
		}
	}

	/// <summary>
	/// Dual interface carrying the object's methods and properties; it shares its GUID with
	/// cFileIO, which adds the events on top.
	/// </summary>
	[ComImport, Guid("C14CEAF0-895B-437A-9E38-934EEBA0F61B"), TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
	public interface _cFileIO
	{
		/// <summary>
		/// Read-only and returned as a VARIANT, so the .NET type of the value depends on what the
		/// object puts in it.
		/// </summary>
		[DispId(1745027072)]
		object FilesCounter
		{
			[DispId(1745027072), MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.Struct)]
			get;
		}

		/// <summary>
		/// Write-only; there is no getter to read the size back.
		/// </summary>
		[DispId(1745027073)]
		int BufferSize
		{
			[DispId(1745027073), MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}

		/// <summary>
		/// Write-only and marshalled as a BSTR.
		/// </summary>
		[DispId(1745027074)]
		string DestinationFile
		{
			[DispId(1745027074), MethodImpl(MethodImplOptions.InternalCall)]
			[param: In][param: MarshalAs(UnmanagedType.BStr)]
			set;
		}

		[DispId(1610809347), MethodImpl(MethodImplOptions.InternalCall)]
		void Abort();

		[DispId(1610809348), MethodImpl(MethodImplOptions.InternalCall)]
		int FileSize([In][MarshalAs(UnmanagedType.BStr)] string sFile);

		[DispId(1610809349), MethodImpl(MethodImplOptions.InternalCall)]
		int FileDelete([In][MarshalAs(UnmanagedType.BStr)] string sFile);

		[DispId(1610809350), MethodImpl(MethodImplOptions.InternalCall)]
		int FileTextAdd([In][MarshalAs(UnmanagedType.BStr)] string sText, [In][MarshalAs(UnmanagedType.BStr)] string sFile);

		[DispId(1610809351), MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string FileTextRead([In][MarshalAs(UnmanagedType.BStr)] string sFile);

		[DispId(1610809352), MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string FileNameGetPath([In][MarshalAs(UnmanagedType.BStr)] string sFileName);

		[DispId(1610809353), MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object FileNameGetName([In][MarshalAs(UnmanagedType.BStr)] string sPath);

		[DispId(1610809354), MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string FileNameGetExtention([In][MarshalAs(UnmanagedType.BStr)] string sFileName);

		/// <summary>
		/// sKey is optional, so a caller may leave it out.
		/// </summary>
		[DispId(1610809355), MethodImpl(MethodImplOptions.InternalCall)]
		int Init([In][Optional][MarshalAs(UnmanagedType.BStr)] string sKey);

		[DispId(1610809356), MethodImpl(MethodImplOptions.InternalCall)]
		int FilesAdd([In][MarshalAs(UnmanagedType.BStr)] string sFileName);

		[DispId(1610809357), MethodImpl(MethodImplOptions.InternalCall)]
		int JoinFiles([In] bool bOverWrite);

		[DispId(1610809358), MethodImpl(MethodImplOptions.InternalCall)]
		int CopyFile([In][MarshalAs(UnmanagedType.BStr)] string sSource, [In][MarshalAs(UnmanagedType.BStr)] string sDestination, [In] int lFrom, [In] int lLength, [In] bool bOverWrite);
	}

	/// <summary>
	/// The coclass interface: the members of _cFileIO and the events of __cFileIO_Event, created
	/// as cFileIOClass.
	/// </summary>
	[ComImport, Guid("C14CEAF0-895B-437A-9E38-934EEBA0F61B"), CoClass(typeof(cFileIOClass))]
	public interface cFileIO : _cFileIO, __cFileIO_Event
	{
	}

	/// <summary>
	/// The events of __cFileIO as .NET events, served by __cFileIO_EventProvider.
	/// </summary>
	[ComEventInterface(typeof(__cFileIO), typeof(__cFileIO_EventProvider)), ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
	public interface __cFileIO_Event
	{
		event __cFileIO_ProgressFileJoinEventHandler ProgressFileJoin;

		event __cFileIO_DoneEventHandler Done;

		event __cFileIO_AbortedEventHandler Aborted;

		event __cFileIO_ErrorEventHandler Error;

		event __cFileIO_ProgressFileCopyEventHandler ProgressFileCopy;
	}

	/// <summary>
	/// Creatable COM class; its extern members have no .NET body, and the runtime forwards each
	/// call to the COM object, while ComSourceInterfaces names __cFileIO as the interface it raises
	/// events on.
	/// </summary>
	[ComImport, Guid("914DB9FD-A2F7-46DF-98CD-2E546D9925E2"), TypeLibType(TypeLibTypeFlags.FControl), ComSourceInterfaces("FileIOAX.__cFileIO\0\0")]
	[ClassInterface(ClassInterfaceType.None)]
	public class cFileIOClass : _cFileIO, cFileIO, __cFileIO_Event
	{
		[DispId(1745027072)]
		public virtual extern object FilesCounter
		{
			[DispId(1745027072), MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.Struct)]
			get;
		}

		[DispId(1745027073)]
		public virtual extern int BufferSize
		{
			[DispId(1745027073), MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}

		[DispId(1745027074)]
		public virtual extern string DestinationFile
		{
			[DispId(1745027074), MethodImpl(MethodImplOptions.InternalCall)]
			[param: In][param: MarshalAs(UnmanagedType.BStr)]
			set;
		}

		/// <summary>
		/// Adding or removing handlers on these events goes through __cFileIO_EventProvider, which
		/// gives each handler its own advised sink.
		/// </summary>
		public virtual extern event __cFileIO_ProgressFileJoinEventHandler ProgressFileJoin;

		public virtual extern event __cFileIO_DoneEventHandler Done;

		public virtual extern event __cFileIO_AbortedEventHandler Aborted;

		public virtual extern event __cFileIO_ErrorEventHandler Error;

		public virtual extern event __cFileIO_ProgressFileCopyEventHandler ProgressFileCopy;

		[DispId(1610809347), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Abort();

		[DispId(1610809348), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern int FileSize([In][MarshalAs(UnmanagedType.BStr)] string sFile);

		[DispId(1610809349), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern int FileDelete([In][MarshalAs(UnmanagedType.BStr)] string sFile);

		[DispId(1610809350), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern int FileTextAdd([In][MarshalAs(UnmanagedType.BStr)] string sText, [In][MarshalAs(UnmanagedType.BStr)] string sFile);

		[DispId(1610809351), MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string FileTextRead([In][MarshalAs(UnmanagedType.BStr)] string sFile);

		[DispId(1610809352), MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string FileNameGetPath([In][MarshalAs(UnmanagedType.BStr)] string sFileName);

		[DispId(1610809353), MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object FileNameGetName([In][MarshalAs(UnmanagedType.BStr)] string sPath);

		[DispId(1610809354), MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string FileNameGetExtention([In][MarshalAs(UnmanagedType.BStr)] string sFileName);

		[DispId(1610809355), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern int Init([In][Optional][MarshalAs(UnmanagedType.BStr)] string sKey);

		[DispId(1610809356), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern int FilesAdd([In][MarshalAs(UnmanagedType.BStr)] string sFileName);

		[DispId(1610809357), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern int JoinFiles([In] bool bOverWrite);

		[DispId(1610809358), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern int CopyFile([In][MarshalAs(UnmanagedType.BStr)] string sSource, [In][MarshalAs(UnmanagedType.BStr)] string sDestination, [In] int lFrom, [In] int lLength, [In] bool bOverWrite);
	}
}
