using java.lang.reflect;

namespace com.google.gson
{
    /**
     * Naming policy used to provide custom strategies to translate a
     * Java field name into its JSON field name equivalent.
     *
     * <p>While, in most cases, the default naming convention will work, many
     * times there is a need to use a specific convention when dealing with
     * JSON (or when there is a need to massage the JSON that will be exchanged).
     * This interface allows that to happen.</p>
     *
     * <p>For a pre-defined set of naming conventions take a look at the static
     * inner class
     *  <a href="com.google.gson.FieldNamingPolicy.html">FieldNamingPolicy</a>
     */

    public interface FieldNamingStrategy {

      /// <summary>
      /// Distinct fields should map to distinct names, or their JSON members collide.
      /// </summary>
      string translateName(Field f);

    }
}
