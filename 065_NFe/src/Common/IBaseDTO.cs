using System;

namespace NFe.Common
{
	/// <summary>
	/// Base for the DTOs, giving each a deep copy through Clone.
	/// </summary>
	public abstract class IBaseDTO : ICloneable
	{
		public object Clone()
		{
			// MemberwiseClone first copies every field, so non-cloneable references stay shared
			// with the source.
			var clone = MemberwiseClone();
			// Only public properties are visited, and of those only values implementing ICloneable
			// are replaced by their own Clone. Nested DTOs are copied recursively this way; List
			// properties are not ICloneable and stay shared.
			foreach (var property in clone.GetType().GetProperties())
			{
				var valorProperty = property.GetValue(this, null);
				if (property.CanWrite && valorProperty != null && valorProperty is ICloneable)
				{
					// Properties without a setter are skipped, so their values stay shared
					// with the source.
					property.SetValue(clone, ((ICloneable)valorProperty).Clone(), null);
				}
			}

			return clone;
		}
	}
}
