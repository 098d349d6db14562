using System;
using System.Reflection;

namespace EmissorEletronico.Common
{
    [Serializable]
    public abstract class BaseDTO : ICloneable
    {
        #region ICloneable

        public object Clone()
        {
            // MemberwiseClone copies every field; then each writable ICloneable property value is replaced
            // by its own clone, so nested DTOs are not shared. Lists are not ICloneable, so they
            // stay shared.
            object clone = this.MemberwiseClone();
            foreach (PropertyInfo p in clone.GetType().GetProperties())
            {
                var value = p.GetValue(this, null);
                if (p.CanWrite && value != null && value is ICloneable)
                {
                    p.SetValue(clone, (value as ICloneable).Clone(), null);
                }
            }
            return clone;
        }
        #endregion
    }
}
