using System;
using System.Runtime.InteropServices;
using System.Threading;
namespace FileIOAX
{
	/// <summary>
	/// The part of the event provider that joins its add_ and remove_ methods to the events of
	/// __cFileIO_Event, and that lets go of the connection point.
	/// </summary>
	internal sealed partial class __cFileIO_EventProvider
	{
		event __cFileIO_ProgressFileJoinEventHandler __cFileIO_Event.ProgressFileJoin
		{
			add { add_ProgressFileJoin(value); }
			remove { remove_ProgressFileJoin(value); }
		}

		event __cFileIO_DoneEventHandler __cFileIO_Event.Done
		{
			add { add_Done(value); }
			remove { remove_Done(value); }
		}

		event __cFileIO_AbortedEventHandler __cFileIO_Event.Aborted
		{
			add { add_Aborted(value); }
			remove { remove_Aborted(value); }
		}

		event __cFileIO_ErrorEventHandler __cFileIO_Event.Error
		{
			add { add_Error(value); }
			remove { remove_Error(value); }
		}

		event __cFileIO_ProgressFileCopyEventHandler __cFileIO_Event.ProgressFileCopy
		{
			add { add_ProgressFileCopy(value); }
			remove { remove_ProgressFileCopy(value); }
		}

#pragma warning disable CS0465
		/// <summary>
		/// Unadvises every sink helper still held and releases the connection point, so the next
		/// add_ call looks it up afresh.
		/// </summary>
		private void Finalize()
#pragma warning restore CS0465
		{
			Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint != null)
				{
					foreach (__cFileIO_SinkHelper sinkHelper in m_aEventSinkHelpers)
					{
						m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
					}
					Marshal.ReleaseComObject(m_ConnectionPoint);
					m_ConnectionPoint = null;
					m_aEventSinkHelpers = null;
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
	}
}
