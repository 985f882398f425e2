/*
 * A mutable id and name pair; the id is an int, so it reads 0 until setId is called, and the name
 * reads null until set.
 */
namespace com.bridator.obdarix.dto
{
    /// <summary>
    /// A PIN provider: its numeric id and its name.
    /// </summary>
    public class ProveedorDTO : java.lang.Object
    {
        private int id;
        private string descripcion;

        public ProveedorDTO()
        {
        }

        public virtual int getId()
        {
            return id;
        }

        public virtual void setId(int id)
        {
            this.id = id;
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
