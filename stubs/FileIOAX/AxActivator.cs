// Stand-in for the COM activation that AxHost does on Windows (create the control, attach its
// interface, connect its event sink). Mono's AxHost can do none of it.
using System.Reflection;
using AxFileIOAX;

namespace FileIOAXStubs
{
    public static class AxActivator
    {
        /// <summary>
        /// Creates the stand-in control behind wrapper, hands it to the wrapper as its OCX, advises
        /// the wrapper's event multicaster on it, and takes the wrapper out of its parent's
        /// Controls: the control has no window at run time, and Mono's AxHost can neither create
        /// one nor hide.
        /// </summary>
        public static void Activate(AxcFileIO wrapper)
        {
            cFileIOControl control = new cFileIOControl();
            typeof(AxcFileIO).GetField("ocx", BindingFlags.Instance | BindingFlags.NonPublic).SetValue(wrapper, control);
            control.Advise(new AxcFileIOEventMulticaster(wrapper));
            if (wrapper.Parent != null)
            {
                wrapper.Parent.Controls.Remove(wrapper);
            }
        }
    }
}
