/*
 * Reads attributes attached to an enum member by reflection, finding the field whose name matches
 * the value's ToString. When that member has no matching attribute, each method falls back to the
 * member name itself.
 */
using System;
using System.Reflection;
using System.ComponentModel;

namespace PedidosOnline.Extensions
{
    public static class EnumExtensionMethods
    {
        public static string GetEnumDescription(this System.Enum value)
        {
            FieldInfo fi = value.GetType().GetField(value.ToString());
            // Only the first DescriptionAttribute is used, and inherit is false, so attributes are
            // read from this field alone.
            DescriptionAttribute[] attributes = (DescriptionAttribute[])fi.GetCustomAttributes(typeof(DescriptionAttribute), false);
            if (attributes != null && attributes.Length > 0)
                return attributes[0].Description;
            else
                return value.ToString();
        }

        public static T GetEnumAmbientValue<T>(this System.Enum value)
        {
            FieldInfo fi = value.GetType().GetField(value.ToString());
            AmbientValueAttribute[] attributes = (AmbientValueAttribute[])fi.GetCustomAttributes(typeof(AmbientValueAttribute), false);
            if (attributes != null && attributes.Length > 0)
                return (T)Convert.ChangeType(attributes[0].Value, typeof(T));
            else
                return (T)Convert.ChangeType(value.ToString(), typeof(T));
        }
    }
}
