/*
 * Carries a quote as five double amounts: transfer value, freight, two other charges and a total,
 * each with a getter and setter. Serialization follows the same pattern as the other serializable
 * DTOs and delegates to the runtime's Serialization helper.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.Serialization;
using ikvm.@internal;

namespace com.bridator.obdarix.dto{
	[Serializable]
	[global::IKVM.Attributes.Implements(new string[] {
		"java.io.Serializable"})]
	public class CotizacionDTO : java.lang.Object, ISerializable, java.io.Serializable.__Interface{

		private double valorGiro;

		private double valorFlete;

		private double valorOtros;

		private double valorOtros1;

		// The total is stored, not computed. Setting valorGiro to 100 and valorFlete to 5 leaves
		// valorTotal at 0 until setValorTotal is called, and nothing checks that it equals the
		// sum.
		private double valorTotal;

		[global::IKVM.Attributes.LineNumberTable(new byte[] {
		    159, 153, 104, 108, 108, 108, 108
		})]
		[MethodImpl(MethodImplOptions.NoInlining)]
		
		public CotizacionDTO(){
			// The float literal 0f widens to the double 0.0, so every amount starts at zero.
			this.valorGiro = 0f;
			this.valorFlete = 0f;
			this.valorOtros = 0f;
			this.valorOtros1 = 0f;
			this.valorTotal = 0f;
		}

		public virtual void setValorGiro(double valorGiro){
			this.valorGiro = valorGiro;
		}

		public virtual void setValorFlete(double valorFlete){
			this.valorFlete = valorFlete;
		}

		public virtual void setValorOtros(double valorOtros){
			this.valorOtros = valorOtros;
		}

		public virtual void setValorOtros1(double valorOtros1){
			this.valorOtros1 = valorOtros1;
		}

		public virtual void setValorTotal(double valorTotal){
			this.valorTotal = valorTotal;
		}

		public virtual double getValorFlete(){
			return valorFlete;
		}

		public virtual double getValorGiro(){
			return valorGiro;
		}

		public virtual double getValorOtros(){
			return valorOtros;
		}

		public virtual double getValorOtros1(){
			return valorOtros1;
		}

		public virtual double getValorTotal(){
			return valorTotal;
		}

		[global::IKVM.Attributes.HideFromJava]
		[System.Security.SecurityCritical]
		protected virtual void GetObjectData(SerializationInfo info, StreamingContext context){
			Serialization.writeObject(this, info);
		}

		void ISerializable.GetObjectData(SerializationInfo info, StreamingContext context)
		{
			GetObjectData(info, context);
		}

		// Restores the five amounts through Serialization.readObject; the public constructor's
		// zeroing does not run on this path.
		[global::IKVM.Attributes.HideFromJava]
		protected CotizacionDTO(SerializationInfo info, StreamingContext context)
		{
			Serialization.readObject(this, info);
		}
	}
}
