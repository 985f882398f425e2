/*
 * A mutable pair of a product code and its description, both null until set, with setters that
 * store values unchanged and no check that the two match.
 */
namespace com.bridator.obdarix.dto
{
    /// <summary>
    /// A product code and its description (PIN products and top-up operators).
    /// </summary>
    public class ProductoDTO : java.lang.Object
    {
        private string codigo;
        private string descripcion;

        public ProductoDTO()
        {
        }

        public virtual string getCodigo()
        {
            return codigo;
        }

        public virtual void setCodigo(string codigo)
        {
            this.codigo = codigo;
        }

        public virtual string getDescripcion()
        {
            return descripcion;
        }

        public virtual void setDescripcion(string descripcion)
        {
            this.descripcion = descripcion;
        }
    }
}
