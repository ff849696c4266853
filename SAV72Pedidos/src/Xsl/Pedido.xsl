<?xml version="1.0" encoding="UTF-8"?>
<!-- XSL-FO stylesheet of an order (Detalle_Pedido written by AltaPedido.cmdPdf_Click), run by fop. -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform" xmlns:fo="http://www.w3.org/1999/XSL/Format">
  <xsl:template match="/Detalle_Pedido">
    <fo:root>
      <fo:layout-master-set>
        <fo:simple-page-master master-name="carta" page-height="27.9cm" page-width="21.6cm" margin="1.5cm">
          <fo:region-body/>
        </fo:simple-page-master>
      </fo:layout-master-set>
      <fo:page-sequence master-reference="carta">
        <fo:flow flow-name="xsl-region-body" font-family="Helvetica" font-size="9pt">
          <xsl:apply-templates select="Pedido"/>
          <fo:table table-layout="fixed" width="100%" space-before="12pt" border-bottom="0.5pt solid black">
            <fo:table-column column-width="15%"/>
            <fo:table-column column-width="10%"/>
            <fo:table-column column-width="45%"/>
            <fo:table-column column-width="15%"/>
            <fo:table-column column-width="15%"/>
            <fo:table-header font-weight="bold" background-color="#CCCCCC">
              <fo:table-row>
                <fo:table-cell><fo:block>Producto</fo:block></fo:table-cell>
                <fo:table-cell><fo:block text-align="right">Cantidad</fo:block></fo:table-cell>
                <fo:table-cell padding-left="10pt"><fo:block>Nombre</fo:block></fo:table-cell>
                <fo:table-cell><fo:block text-align="right">Precio</fo:block></fo:table-cell>
                <fo:table-cell><fo:block text-align="right">Total</fo:block></fo:table-cell>
              </fo:table-row>
            </fo:table-header>
            <fo:table-body>
              <fo:table-row>
                <fo:table-cell number-columns-spanned="5"><fo:block/></fo:table-cell>
              </fo:table-row>
              <xsl:for-each select="Conceptos/Concepto">
                <fo:table-row>
                  <fo:table-cell><fo:block><xsl:value-of select="@Producto"/></fo:block></fo:table-cell>
                  <fo:table-cell><fo:block text-align="right"><xsl:value-of select="@Cantidad"/></fo:block></fo:table-cell>
                  <fo:table-cell padding-left="10pt"><fo:block><xsl:value-of select="@Nombre"/></fo:block></fo:table-cell>
                  <fo:table-cell><fo:block text-align="right"><xsl:value-of select="@Precio"/></fo:block></fo:table-cell>
                  <fo:table-cell><fo:block text-align="right"><xsl:value-of select="@Total"/></fo:block></fo:table-cell>
                </fo:table-row>
              </xsl:for-each>
            </fo:table-body>
          </fo:table>
          <fo:block text-align="right" space-before="8pt">SubTotal: <xsl:value-of select="Pedido/@SubTotal2"/></fo:block>
          <fo:block text-align="right">IEPS: <xsl:value-of select="Pedido/@Ieps"/></fo:block>
          <fo:block text-align="right">IVA: <xsl:value-of select="Pedido/@Iva"/></fo:block>
          <fo:block text-align="right" font-weight="bold">Total: <xsl:value-of select="Pedido/@Total"/></fo:block>
          <fo:block space-before="4pt"><xsl:value-of select="Pedido/@TotalLetra"/></fo:block>
        </fo:flow>
      </fo:page-sequence>
    </fo:root>
  </xsl:template>
  <xsl:template match="Pedido">
    <fo:block font-size="14pt" font-weight="bold" space-after="8pt">Pedido <xsl:value-of select="@NumPed"/></fo:block>
    <xsl:for-each select="@*[name() != 'NumPed' and name() != 'SubTotal2' and name() != 'Ieps' and name() != 'Iva' and name() != 'Total' and name() != 'TotalLetra']">
      <fo:block><fo:inline font-weight="bold"><xsl:value-of select="name()"/>: </fo:inline><xsl:value-of select="."/></fo:block>
    </xsl:for-each>
  </xsl:template>
</xsl:stylesheet>
