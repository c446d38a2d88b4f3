// 海底地盤（pir_si.js の init から呼ばれる）
// 幅方向 z0〜z0 + W の断面：前面は標高 f、法勾配 k0〜k1 で背面の標高 b へ、下端は y_min。
// これを延長方向 x0〜x0 + L に押し出す（延長方向 x は画面の -X）。
function Set_dos_area(W, z0, y_min, k0, k1, f, b, L, x0) {
  var z1 = z0 + W;
  var ka = Math.min(Math.max(k0, z0), z1);
  var kb = Math.min(Math.max(k1, z0), z1);
  var shape = new THREE.Shape();
  shape.moveTo(z0, y_min);
  shape.lineTo(z0, f);
  if (ka > z0) shape.lineTo(ka, f);
  if (kb > ka) shape.lineTo(kb, b);
  shape.lineTo(z1, b);
  shape.lineTo(z1, y_min);
  var geometry = new THREE.ExtrudeGeometry(shape, { depth: L, bevelEnabled: false });
  var mesh = new THREE.Mesh(geometry, new THREE.MeshLambertMaterial({
    color: 0xb09060, transparent: true, opacity: 0.5, depthWrite: false }));
  // 断面の横軸を Z、押し出し方向を -X に向ける
  mesh.rotation.y = -Math.PI / 2;
  mesh.position.x = -x0;
  return mesh;
}
