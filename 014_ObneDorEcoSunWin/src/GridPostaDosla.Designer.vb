Partial Class GridPostaDosla
    Inherits GridPosta


End Class
