using java.lang.reflect;

namespace com.google.gson
{
    /**
     * A mechanism providing the ability to exclude specific fields from the
     * serialization and deserialization process.
     */

    public interface ExclusionStrategy {


      /**
       * @return true if the field should be ignored; otherwise false
       */
      bool shouldSkipField(Field f);


      /**
       * @param clazz the class to examine
       * @return true if the class should be ignored; otherwise false
       */
      bool shouldSkipClass(java.lang.Class clazz);

    }
}
