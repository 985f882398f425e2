/*
 * Empty class with only a no-argument constructor; it holds no state.
 */
using System;
using IKVM.Attributes;
using System.Runtime.CompilerServices;

namespace com.bridator.iso
{
	public class Message : java.lang.Object
	{
		[LineNumberTable(12)]
		[MethodImpl(MethodImplOptions.NoInlining)]
		public Message()
		{
		}
	}
}
