using java.lang.reflect;

namespace com.google.gson
{
    /**
     * Context for serialization that is passed to a custom serializer during invocation of
     * its {@link JsonSerializer#serialize(Object, Type, JsonSerializationContext)} method.
     */

    public interface JsonSerializationContext {

      /**
       * Invokes default serialization on the specified object.
       * @param src the object that needs to be serialized.
       * @return a {@link JsonElement} object that is serialized from the specified object.
       */
      JsonElement serialize(object src);

      /**
       * Invokes default serialization on the specified object passing the specific type information.
       * It should never be invoked on the element received as a parameter of the
       * {@link JsonSerializer#serialize(Object, Type, JsonSerializationContext)} method.
       * Doing so will result in an infinite loop
       * in Gson.
       *
       * @param src the object that needs to be serialized.
       * @param typeOfSrc the actual genericized type of src object.
       * @return a {@link JsonElement} object that is serialized from the specified object.
       */
      JsonElement serialize(object src, Type typeOfSrc);

    }
}
