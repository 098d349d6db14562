/*
 * Another PIS variant that adds no fields beyond the inherited CST.
 */
using System.Runtime.CompilerServices;

namespace ElroTor.XML.Venda
{
	public class PisSimplesNacional : PisBase
	{
	}
}
