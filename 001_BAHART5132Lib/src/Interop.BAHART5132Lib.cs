namespace BAHART5132Lib
{
    using System;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    
    [ComImport()]
    [DefaultMember("_Caption")]
    [Guid("07599EC1-CE30-11D1-AFB8-000000000000")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    public interface _DBahart5132
    {
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(((int)(75)))]
        int ShowDialog();
        
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(((int)(-552)))]
        void AboutBox();
    }
    
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    [ComImport()]
    [Guid("8ACE2E13-CE2E-11D1-AFB8-000000000000")]
    [DefaultMember("_Caption")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("BAHART5132Lib._DBahart5132Events\0\0")]
    public class Bahart5132Class : _DBahart5132, Bahart5132, _DBahart5132Events_Event
    {
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(((int)(75)))]
        public virtual extern int ShowDialog();

        // method AboutBox
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(((int)(-552)))]
        public virtual extern void AboutBox();
    }
    
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [ComImport()]
    [Guid("07599EC2-CE30-11D1-AFB8-000000000000")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DBahart5132Events
    {
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(((int)(1)))]
        void xPropertyChanged();
        
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(((int)(2)))]
        void Result(ref short iAction, ref short iCommand, ref short iResult);
        
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(((int)(3)))]
        void Busy(ref short iBusy);
        
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(((int)(4)))]
        void FrameAlystEnd();
        
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(((int)(5)))]
        void Notify(ref short WhatEvent);
    }
    
    [ComVisible(false)]
    public delegate void _DBahart5132Events_xPropertyChangedEventHandler();
    
    [ComVisible(false)]
    public delegate void _DBahart5132Events_ResultEventHandler(ref short iAction, ref short iCommand, ref short iResult);
    
    [ComVisible(false)]
    public delegate void _DBahart5132Events_BusyEventHandler(ref short iBusy);
    
    [ComVisible(false)]
    public delegate void _DBahart5132Events_FrameAlystEndEventHandler();
    
    [ComVisible(false)]
    public delegate void _DBahart5132Events_NotifyEventHandler(ref short WhatEvent);
    
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class _DBahart5132Events_SinkHelper : _DBahart5132Events
    {
        public int m_dwCookie;
        
        public _DBahart5132Events_xPropertyChangedEventHandler m_xPropertyChangedDelegate;
        
        public _DBahart5132Events_ResultEventHandler m_ResultDelegate;
        
        public _DBahart5132Events_BusyEventHandler m_BusyDelegate;
        
        public _DBahart5132Events_FrameAlystEndEventHandler m_FrameAlystEndDelegate;
        
        public _DBahart5132Events_NotifyEventHandler m_NotifyDelegate;
        
        internal _DBahart5132Events_SinkHelper()
        {
            m_dwCookie = 0;
            m_xPropertyChangedDelegate = null;
            m_ResultDelegate = null;
            m_BusyDelegate = null;
            m_FrameAlystEndDelegate = null;
            m_NotifyDelegate = null;
        }
        
        public void xPropertyChanged()
        {
            _DBahart5132Events_xPropertyChangedEventHandler eventDelegate = this.m_xPropertyChangedDelegate;
            if ((eventDelegate != null))
            {
                eventDelegate();
            }
        }
        
        public void Result(ref short a, ref short b, ref short c)
        {
            _DBahart5132Events_ResultEventHandler eventDelegate = this.m_ResultDelegate;
            if ((eventDelegate != null))
            {
                eventDelegate(ref a, ref b, ref c);
            }
        }
        
        public void Busy(ref short a)
        {
            _DBahart5132Events_BusyEventHandler eventDelegate = this.m_BusyDelegate;
            if ((eventDelegate != null))
            {
                eventDelegate(ref a);
            }
        }
        
        public void FrameAlystEnd()
        {
            _DBahart5132Events_FrameAlystEndEventHandler eventDelegate = this.m_FrameAlystEndDelegate;
            if ((eventDelegate != null))
            {
                eventDelegate();
            }
        }
        
        public void Notify(ref short a)
        {
            _DBahart5132Events_NotifyEventHandler eventDelegate = this.m_NotifyDelegate;
            if ((eventDelegate != null))
            {
                eventDelegate(ref a);
            }
        }
    }

    internal sealed partial class _DBahart5132Events_EventProvider : _DBahart5132Events_Event, IDisposable
    {
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        
        public _DBahart5132Events_EventProvider(object pContainer)
        {
            m_ConnectionPointContainer = ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(pContainer));
        }
        
        private void Init()
        {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint tmpConnectionPoint = null;
            System.Guid tmpIID = new System.Guid(new byte[] {
                        194,
                        158,
                        89,
                        7,
                        48,
                        206,
                        209,
                        17,
                        175,
                        184,
                        0,
                        0,
                        0,
                        0,
                        0,
                        0});
            m_ConnectionPointContainer.FindConnectionPoint(ref tmpIID, out tmpConnectionPoint);
            m_ConnectionPoint = tmpConnectionPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        public void add_xPropertyChanged(_DBahart5132Events_xPropertyChangedEventHandler eventDelegate)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                _DBahart5132Events_SinkHelper tmp = new _DBahart5132Events_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_xPropertyChangedDelegate = eventDelegate;
                m_aEventSinkHelpers.Add(tmp);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        public void remove_xPropertyChanged(_DBahart5132Events_xPropertyChangedEventHandler eventDelegate)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_aEventSinkHelpers != null))
                {
                    int cnt = m_aEventSinkHelpers.Count;
                    for (int index = 0; (index < cnt); index = (index + 1))
                    {
                        _DBahart5132Events_SinkHelper tmp = ((_DBahart5132Events_SinkHelper)(m_aEventSinkHelpers[index]));
                        _DBahart5132Events_xPropertyChangedEventHandler tmpEventDelegate = tmp.m_xPropertyChangedDelegate;
                        if (((tmpEventDelegate != null) 
                                    && tmpEventDelegate.Equals(eventDelegate)))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
                            if ((cnt == 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        public void add_Result(_DBahart5132Events_ResultEventHandler eventDelegate)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                _DBahart5132Events_SinkHelper tmp = new _DBahart5132Events_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_ResultDelegate = eventDelegate;
                m_aEventSinkHelpers.Add(tmp);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        public void remove_Result(_DBahart5132Events_ResultEventHandler eventDelegate)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_aEventSinkHelpers != null))
                {
                    int cnt = m_aEventSinkHelpers.Count;
                    for (int index = 0; (index < cnt); index = (index + 1))
                    {
                        _DBahart5132Events_SinkHelper tmp = ((_DBahart5132Events_SinkHelper)(m_aEventSinkHelpers[index]));
                        _DBahart5132Events_ResultEventHandler tmpEventDelegate = tmp.m_ResultDelegate;
                        if (((tmpEventDelegate != null) 
                                    && tmpEventDelegate.Equals(eventDelegate)))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
                            if ((cnt == 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        public void add_Busy(_DBahart5132Events_BusyEventHandler eventDelegate)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                _DBahart5132Events_SinkHelper tmp = new _DBahart5132Events_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_BusyDelegate = eventDelegate;
                m_aEventSinkHelpers.Add(tmp);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        public void remove_Busy(_DBahart5132Events_BusyEventHandler eventDelegate)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_aEventSinkHelpers != null))
                {
                    int cnt = m_aEventSinkHelpers.Count;
                    for (int index = 0; (index < cnt); index = (index + 1))
                    {
                        _DBahart5132Events_SinkHelper tmp = ((_DBahart5132Events_SinkHelper)(m_aEventSinkHelpers[index]));
                        _DBahart5132Events_BusyEventHandler tmpEventDelegate = tmp.m_BusyDelegate;
                        if (((tmpEventDelegate != null) 
                                    && tmpEventDelegate.Equals(eventDelegate)))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
                            if ((cnt == 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        public void add_FrameAlystEnd(_DBahart5132Events_FrameAlystEndEventHandler eventDelegate)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                _DBahart5132Events_SinkHelper tmp = new _DBahart5132Events_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_FrameAlystEndDelegate = eventDelegate;
                m_aEventSinkHelpers.Add(tmp);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        public void remove_FrameAlystEnd(_DBahart5132Events_FrameAlystEndEventHandler eventDelegate)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_aEventSinkHelpers != null))
                {
                    int cnt = m_aEventSinkHelpers.Count;
                    for (int index = 0; (index < cnt); index = (index + 1))
                    {
                        _DBahart5132Events_SinkHelper tmp = ((_DBahart5132Events_SinkHelper)(m_aEventSinkHelpers[index]));
                        _DBahart5132Events_FrameAlystEndEventHandler tmpEventDelegate = tmp.m_FrameAlystEndDelegate;
                        if (((tmpEventDelegate != null) 
                                    && tmpEventDelegate.Equals(eventDelegate)))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
                            if ((cnt == 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        public void add_Notify(_DBahart5132Events_NotifyEventHandler eventDelegate)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                _DBahart5132Events_SinkHelper tmp = new _DBahart5132Events_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_NotifyDelegate = eventDelegate;
                m_aEventSinkHelpers.Add(tmp);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        public void remove_Notify(_DBahart5132Events_NotifyEventHandler eventDelegate)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_aEventSinkHelpers != null))
                {
                    int cnt = m_aEventSinkHelpers.Count;
                    for (int index = 0; (index < cnt); index = (index + 1))
                    {
                        _DBahart5132Events_SinkHelper tmp = ((_DBahart5132Events_SinkHelper)(m_aEventSinkHelpers[index]));
                        _DBahart5132Events_NotifyEventHandler tmpEventDelegate = tmp.m_NotifyDelegate;
                        if (((tmpEventDelegate != null) 
                                    && tmpEventDelegate.Equals(eventDelegate)))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
                            if ((cnt == 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        public void Dispose()
        {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }
    }

}
