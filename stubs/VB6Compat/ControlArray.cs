// Stands in for Microsoft.VisualBasic.Compatibility.VB6's control arrays (PanelArray, LabelArray):
// controls gathered under one name by index, whose Click the array raises for any of them.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;

namespace Microsoft.VisualBasic.Compatibility.VB6
{
    public abstract class BaseControlArray<T> : Component, ISupportInitialize where T : Control
    {
        readonly SortedDictionary<short, T> items = new SortedDictionary<short, T>();

        public event EventHandler Click;

        protected BaseControlArray() { }
        protected BaseControlArray(IContainer container) { container.Add(this); }

        public T this[short Index] { get { return items[Index]; } }

        public void SetIndex(T o, short Index)
        {
            items[Index] = o;
            o.Click += (s, e) => Click?.Invoke(s, e);
        }

        public short GetIndex(T o)
        {
            foreach (var i in items) if (i.Value == o) return i.Key;
            return -1;
        }

        public void BeginInit() { }
        public void EndInit() { }
    }

    public class PanelArray : BaseControlArray<Panel>
    {
        public PanelArray() { }
        public PanelArray(IContainer container) : base(container) { }
    }

    public class LabelArray : BaseControlArray<Label>
    {
        public LabelArray() { }
        public LabelArray(IContainer container) : base(container) { }
    }
}
