/*
 * Turns callbacks from a COM event source into .NET events on an AxBahart5132 control. The
 * multicaster implements _DBahart5132Events and hands each callback to the matching Raise method
 * on its parent. Callbacks with by-ref parameters pack them into an argument object first, then
 * copy its fields back, so handlers can change the values returned to the caller. Callbacks
 * without arguments pass a new empty EventArgs.
 */
namespace AxBAHART5132Lib {
    using System;
    #region _DBahart5132Events ResultEvent
    /// <summary>
    ///  Event arguments used by the <see cref="BAHART5132Lib._DBahart5132Events"/> Result event.
    /// </summary>
    public class _DBahart5132Events_ResultEvent  {
        /// <summary>
        /// These are public mutable fields so that a handler can overwrite them; the multicaster
        /// reads them back into the by-ref parameters.
        /// </summary>
        public short iAction;
        public short iCommand;
        public short iResult;
        public _DBahart5132Events_ResultEvent(short iAction, short iCommand, short iResult)  {
            this.iAction = iAction;
            this.iCommand = iCommand;
            this.iResult = iResult;
        }
    }
    #endregion

    #region _DBahart5132Events BusyEvent
    /// <summary>
    ///  Event arguments used by the <see cref="BAHART5132Lib._DBahart5132Events"/> Busy event.
    /// </summary>
    public class _DBahart5132Events_BusyEvent  {
        public short iBusy;
        public _DBahart5132Events_BusyEvent(short iBusy)  {
            this.iBusy = iBusy;
        }
    }
    #endregion

    #region _DBahart5132Events NotifyEvent
    /// <summary>
    ///  Event arguments used by the <see cref="BAHART5132Lib._DBahart5132Events"/> Notify event.
    /// </summary>
    public class _DBahart5132Events_NotifyEvent  {
        public short whatEvent;
        public _DBahart5132Events_NotifyEvent(short whatEvent)  {
            this.whatEvent = whatEvent;
        }
    }
    #endregion

    /// <summary>
    /// ClassInterfaceType.None stops COM from exposing a class interface, so the object is reached
    /// only through the event interface it implements.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxBahart5132EventMulticaster : BAHART5132Lib._DBahart5132Events {
        /// <summary>
        /// This is the control that receives every raised event. It is set once in the constructor
        /// and never checked for null.
        /// </summary>
        private AxBahart5132 parent;
    
        public AxBahart5132EventMulticaster(AxBahart5132 parent)  {
            this.parent = parent;
        }
    
        public virtual void xPropertyChanged()  {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnxPropertyChanged(parent, e);
        }
    
        /// <summary>
        /// Suppose a handler sets e.iResult from 0 to 1. After RaiseOnResult returns, all three
        /// fields are copied back, so the caller sees iResult as 1.
        /// </summary>
        public virtual void Result(ref short iAction, ref short iCommand, ref short iResult)  {
            _DBahart5132Events_ResultEvent e = new _DBahart5132Events_ResultEvent(iAction, iCommand, iResult);
            parent.RaiseOnResult(parent, e);
            iAction = e.iAction;
            iCommand = e.iCommand;
            iResult = e.iResult;
        }
    
        /// <summary>
        /// This is the same round trip for one value: a handler's change to e.iBusy becomes the
        /// by-ref result.
        /// </summary>
        public virtual void Busy(ref short iBusy)  {
            _DBahart5132Events_BusyEvent e = new _DBahart5132Events_BusyEvent(iBusy);
            parent.RaiseOnBusy(parent, e);
            iBusy = e.iBusy;
        }
    
        public virtual void FrameAlystEnd()  {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnFrameAlystEnd(parent, e);
        }
    
        public virtual void Notify(ref short whatEvent)  {
            _DBahart5132Events_NotifyEvent e = new _DBahart5132Events_NotifyEvent(whatEvent);
            parent.RaiseOnNotify(parent, e);
            whatEvent = e.whatEvent;
        }
    
    }
    /// <summary>
    /// Delegate declarations corresponding to the events implemented by the CoClass.
    /// </summary>
    public delegate void _DBahart5132Events_BusyEventHandler (object sender ,_DBahart5132Events_BusyEvent e);
    public delegate void _DBahart5132Events_NotifyEventHandler (object sender ,_DBahart5132Events_NotifyEvent e);
    public delegate void _DBahart5132Events_ResultEventHandler (object sender ,_DBahart5132Events_ResultEvent e);
}
