using System.Reflection;

namespace Net.Tortevik.SqlBak.Provider.Context.ProductInfo
{
    /// <summary>
    /// Gives the product's description, read from the running application's assembly attributes.
    /// </summary>
    public static class ProductProvider
    {
        private static ProductDescription _productInfo;

        public static ProductDescription ProductInfo =>
            _productInfo ?? (_productInfo = new ProductDescription(Assembly.GetEntryAssembly() ?? typeof(ProductProvider).Assembly));
    }

    public class ProductDescription
    {
        public ProductDescription(Assembly assembly)
        {
            ProductName = assembly.GetCustomAttribute<AssemblyProductAttribute>()?.Product
                          ?? assembly.GetName().Name;
        }

        /// <summary>
        /// The product name, shown as the caption of the application's message boxes.
        /// </summary>
        public string ProductName { get; }
    }
}
