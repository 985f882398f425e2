using java.lang.reflect;

namespace com.google.gson
{
    /**
     * Context for deserialization that is passed to a custom deserializer during invocation of its
     * {@link JsonDeserializer#deserialize(JsonElement, Type, JsonDeserializationContext)}
     * method.
     */

    public interface JsonDeserializationContext {

      /**
       * Invokes default deserialization on the specified object. It should never be
       * invoked on the element received as a parameter of the
       * {@link JsonDeserializer#deserialize(JsonElement, Type, JsonDeserializationContext)}
       * method. Doing so will result in an infinite recursion and a {@link StackOverflowError}
       *
       * @param json the parsed {@link JsonElement} that needs to be deserialized.
       * @param typeOfT The type of the Object to deserialize to
       * @return An object of type typeOfT
       * @throws JsonParseException if the parsed <code>json</code> is malformed
       */
      object deserialize(JsonElement json, Type typeOfT);
    }
}
