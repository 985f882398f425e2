/*
 * A mutable holder for one lottery listing: six string fields, each set and read on its own, all
 * null until set, with no validation and no derived values.
 */
namespace com.bridator.obdarix.dto
{
    /// <summary>
    /// A lottery and its next draw, as listed for sale.
    /// </summary>
    public class LoteriaDTO : java.lang.Object
    {
        private string idLoteria;
        private string descripcion;
        private string numeroLoteria;
        private string numeroSorteo;
        /// <summary>
        /// The draw date is kept as text, so its format is whatever the caller sets.
        /// </summary>
        private string fechaSorteo;
        /// <summary>
        /// Unlike BilleteDTO.valor this amount is a string, so it must be parsed before any
        /// arithmetic, and null here means it was never set.
        /// </summary>
        private string valorFraccion;

        public LoteriaDTO()
        {
        }

        public virtual string getIdLoteria()
        {
            return idLoteria;
        }

        public virtual void setIdLoteria(string idLoteria)
        {
            this.idLoteria = idLoteria;
        }

        public virtual string getDescripcion()
        {
            return descripcion;
        }

        public virtual void setDescripcion(string descripcion)
        {
            this.descripcion = descripcion;
        }

        public virtual void setNumeroLoteria(string numeroLoteria)
        {
            this.numeroLoteria = numeroLoteria;
        }

        public virtual string getNumeroSorteo()
        {
            return numeroSorteo;
        }

        public virtual void setNumeroSorteo(string numeroSorteo)
        {
            this.numeroSorteo = numeroSorteo;
        }

        public virtual string getFechaSorteo()
        {
            return fechaSorteo;
        }

        public virtual void setFechaSorteo(string fechaSorteo)
        {
            this.fechaSorteo = fechaSorteo;
        }

        public virtual string getValorFraccion()
        {
            return valorFraccion;
        }

        public virtual void setValorFraccion(string valorFraccion)
        {
            this.valorFraccion = valorFraccion;
        }
    }
}
