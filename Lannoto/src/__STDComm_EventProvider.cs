/*
 * Connects .NET event handlers to a COM object's connection point. The constructor keeps the
 * object as an IConnectionPointContainer, and the first add_ call looks up the connection point
 * and creates the helper list. Each add_Checked, add_OnComm or add_Retry call advises a new
 * __STDComm_SinkHelper and records its delegate and cookie, so every subscription is a separate
 * COM advise. Each remove_ call unadvises the first helper holding an equal delegate. When that
 * was the last helper, it releases the connection point and clears both fields, so a later add
 * starts over through Init. All add and remove work runs under a lock on this instance.
 */
namespace Lannoto
{
    using System;

    internal sealed partial class __STDComm_EventProvider : __STDComm_Event, IDisposable
    {
        /// <summary>
        /// Set from the object passed to the constructor; that cast throws InvalidCastException if
        /// the object lacks the interface.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds one helper per active subscription; it is null before the first add and again
        /// after the last remove.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null until Init runs and again after the last remove; the add_ methods test it to decide
        /// whether Init is needed.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Called under the lock from the add_ methods, and only when the connection point is null,
        /// since it replaces the helper list.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint ppCP = null;
            // Interface id of the event interface whose connection point is requested from the
            // container.
            Guid riid = new Guid("{399598e4-b1ab-481b-8185-c51cc14893b1}");
            this.m_ConnectionPointContainer.FindConnectionPoint(ref riid, out ppCP);
            this.m_ConnectionPoint = ppCP;
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        public void add_Checked(__STDComm_CheckedEventHandler Event)
        {
            lock (this)
            {
                if (null == this.m_ConnectionPoint)
                {
                    this.Init();
                }
                // A new helper is created even when the same delegate is added twice, so each copy
                // gets its own cookie and needs its own remove call.
                __STDComm_SinkHelper helper = new __STDComm_SinkHelper();
                int pdwCookie = 0;
                // Advise runs before the helper is stored, so if it throws, the list is left
                // unchanged.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                helper.m_CheckedDelegate = Event;
                this.m_aEventSinkHelpers.Add(helper);
            }
        }

        public void add_OnComm(__STDComm_OnCommEventHandler Event)
        {
            lock (this)
            {
                if (null == this.m_ConnectionPoint)
                {
                    this.Init();
                }
                __STDComm_SinkHelper helper = new __STDComm_SinkHelper();
                int pdwCookie = 0;
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                helper.m_OnCommDelegate = Event;
                this.m_aEventSinkHelpers.Add(helper);
            }
        }

        public void add_Retry(__STDComm_RetryEventHandler Event)
        {
            lock (this)
            {
                if (null == this.m_ConnectionPoint)
                {
                    this.Init();
                }
                __STDComm_SinkHelper helper = new __STDComm_SinkHelper();
                int pdwCookie = 0;
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                helper.m_RetryDelegate = Event;
                this.m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// No COM call happens here; the connection point is looked up only on the first
        /// subscription.
        /// </summary>
        public __STDComm_EventProvider(object RCW)
        {
            this.m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer) RCW;
        }

        public void Dispose()
        {
            // Runs the instance's Finalize cleanup directly, then tells the GC to skip its own
            // finalizer call.
            this.Finalize();
            GC.SuppressFinalize(this);
        }

        public void remove_Checked(__STDComm_CheckedEventHandler Event)
        {
            lock (this)
            {
                // Null when nothing is subscribed, so removing a handler then does nothing.
                if (null != this.m_aEventSinkHelpers)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        __STDComm_SinkHelper helper = (__STDComm_SinkHelper) this.m_aEventSinkHelpers[i];
                        // Only helpers with a Checked delegate can match. Delegate.Equals is value
                        // equality, so a separate delegate for the same target and method also
                        // matches. Only the first match is removed.
                        if ((null != helper.m_CheckedDelegate) && helper.m_CheckedDelegate.Equals(Event))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // count was read before RemoveAt, so 1 means the list is now empty.
                            // With two helpers, count is 2, the loop breaks, and the connection
                            // point is kept.
                            if (1 != count)
                            {
                                break;
                            }
                            // Nulling the field afterwards lets a later add_ call reach Init
                            // again.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
        }

        public void remove_OnComm(__STDComm_OnCommEventHandler Event)
        {
            lock (this)
            {
                if (null != this.m_aEventSinkHelpers)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        __STDComm_SinkHelper helper = (__STDComm_SinkHelper) this.m_aEventSinkHelpers[i];
                        // Same matching and teardown as remove_Checked, keyed on the OnComm
                        // delegate.
                        if ((null != helper.m_OnCommDelegate) && helper.m_OnCommDelegate.Equals(Event))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (1 != count)
                            {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
        }

        public void remove_Retry(__STDComm_RetryEventHandler Event)
        {
            lock (this)
            {
                if (null != this.m_aEventSinkHelpers)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        __STDComm_SinkHelper helper = (__STDComm_SinkHelper) this.m_aEventSinkHelpers[i];
                        // Same matching and teardown as remove_Checked, keyed on the Retry
                        // delegate.
                        if ((null != helper.m_RetryDelegate) && helper.m_RetryDelegate.Equals(Event))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (1 != count)
                            {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
        }
    }
}
