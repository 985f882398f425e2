using java.lang.reflect;

namespace com.google.gson
{
    /**
     * Interface representing a custom deserializer for Json.
     *
     * <p>You should write a custom deserializer, if you are not happy with the default deserialization
     * done by Gson. You will also need to register this type adapter by using
     * {@link GsonBuilder#registerTypeAdapter(Type, Object)}.</p>
     *
     * <p>Let us look at example where defining a type adapter will be useful. The type
     * <code>java.util.Dictionary</code> (and its sub-classes such as <code>java.util.Hashtable</code>
     * and <code>Properties</code>) are not defined in the same package as <code>Dictionary</code>
     * itself. If you attempt to use default ReflectiveTypeAdapter with any classes that have a field
     * of type <code>java.util.Hashtable</code>, Gson will throw a
     * <code>ClassCastException</code> at runtime. <code>java.util.Properties</code> extends
     * <code>java.util.Hashtable</code>, so you will also need to define a type adapter for that type.
     * The following code shows the type adapters to define to get around this problem.</p>
     *
     * <pre>
     * public static final class DictionaryAdapter&lt;K,V&gt;
     *     implements GsonSerializer&lt;Dictionary&lt;K, V&gt;&gt;, InstanceCreator&lt;Dictionary&lt;K, V&gt;&gt; {
     *   public JsonElement serialize(Dictionary&lt;K, V&gt; d, Type typeOfSrc, JsonSerializationContext) {
     *       JsonObject jsonObject = new JsonObject();
     *       for (Enumeration&lt;K&gt; keys = d.keys(); keys.hasMoreElements(); ) {
     *         K key = keys.nextElement();
     *         V value = d.get(key);
     *       jsonObject.add(key.toString(), value);
     *     }
     *     return jsonObject;
     *   }
     *   public Dictionary&lt;K, V&gt; createInstance(Type type) { return new Hashtable&lt;K, V&gt;(); }
     * }
     * </pre>
     *
     * <p>This sample illustrates that if type adapters to can be registered for a whole hierarchy of
     * classes by simply registering a {@code Type} adapter for the root of the hierarchy. This works
     * because Gson uses a chain of responsibilities pattern to pick the right type adapter based on the
     * runtime type of the field. Suppose we have:</p>
     * <pre class="code">
     *   public static class Foo { }
     *   public static class Bar extends Foo { }
     *   public static class Baz {
     *     Foo f = new Bar();
     *   }
     *   Gson gson = new GsonBuilder()
     *       .registerTypeAdapter(Foo.class, FooSerializer())
     *       .registerTypeAdapter(Baz.class, BazSerializer()  // not strictly needed if Baz only has the field f
     *       .create();
     * </pre>
     *
     * <p>To get around Gson's use of the {@code Foo}'s serializer when serializing {@code Bar}, you can
     * register a {@code Bar} serializer and make your {@code FooSerializer} act as a delegate. For
     * example:
     * </p>
     * <pre class="code">
     *   Gson gson = new GsonBuilder()
     *       .registerTypeAdapter(Foo.class, FooSerializer())
     *       .registerTypeAdapter(Bar.class, new GsonSerializer&lt;Bar> {
     *          public JsonElement serialize(
     *            Bar bar, Type typeOfSrc, JsonSerializationContext context) {
     *            return context.serialize(foo, Foo.class);
     *          }
     *        })
     *       .registerTypeAdapter(Baz.class, BazSerializer()  // not strictly needed if Baz only has the field f
     *       .create();
     * </pre>
     *
     * <p>Note: we make a call to the context to delegate serializing {@code foo} as a {@code Foo}
     * instead of a {@code Bar}.</p>
     *
     * <pre class="code"> . . . . }
     *     public JsonElement serialize(
     *         Bar bar, Type typeOfSrc, JsonSerializationContext context) {
     *       return context.serialize(foo, Foo.class);
     * . . . </pre>
     *
     * <p>It is important to note that if a custom serializer or deserializer is registered for type
     * hierarchy (say for class {@code Foo}), you can always ensure that a specific sub-class is treated
     * as default by annotating it with {@link DefaultTypeAdapter}. For example:</p>
     * <pre class="code">
     * \@DefaultTypeAdapter(BarSerializer.class)
     * public static class Bar extends Foo {}
     * </pre>
     *
     * <p>This allows you to get around having to register a custom serializer explicitly by using
     * <code>context.serialize(foo)</code> instead of
     * <code>context.serialize(foo, Foo.class)</code> to ensure that Gson uses the right serializer for
     * objects of type Bar. Of course, for this to work and not break, {@code BarSerializer} must be the
     * default serializer for this class. If {@code BarSerializer} is not the default, Gson will go into
     * an infinite loop because {@code context.serialize(foo)} will call {@code Foo.class}'s serializer,
     * which will again call {@code context.serialize(foo)}.</p>
     *
     * <p>The default serialization (as done by ReflectiveTypeAdapter) of object of type Baz used right
     * now is the same as what will happen if {@code Baz} is annotated as:</p>
     *
     * <pre class="code">
     * \@DefaultTypeAdapter(BazSerializer.class)
     * public static class Baz {
     *   Foo f = new Bar();
     * }
     * </pre>
     */

    public interface JsonDeserializer {

      /**
       * Gson invokes this call-back method during deserialization when it encounters a field of the
       * specified type.
       *
       * @param json The Json data being deserialized
       * @param typeOfT The type of the Object to deserialize to
       * @return a deserialized object of the specified type typeOfT
       * @throws JsonParseException if json is not in the expected format of {@code typeofT}
       */
      object deserialize(JsonElement json, Type typeOfT,
          JsonDeserializationContext context);
    }
}
